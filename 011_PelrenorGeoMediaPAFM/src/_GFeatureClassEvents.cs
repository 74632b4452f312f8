#pragma warning disable 1591

namespace Pelrenor.GeoMedia.PAFM {
    using System;
    using System.Runtime.InteropServices;
    
    
    /// <summary>
    /// Interface for _GFeatureClassEvents
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FHidden | System.Runtime.InteropServices.TypeLibTypeFlags.FOleAutomation)]
    [System.Runtime.InteropServices.InterfaceTypeAttribute(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIUnknown)]
    [System.Runtime.InteropServices.GuidAttribute("72D777D7-35AB-4095-81BB-8826604B214D")]
    public interface _GFeatureClassEvents {
        
        /// <summary>
        /// Trapping _GFeatureClassEvents.BeforeAddNew
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void BeforeAddNew(ref bool pvbCancel);
        
        /// <summary>
        /// Trapping _GFeatureClassEvents.AfterAddNew
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void AfterAddNew([System.Runtime.InteropServices.InAttribute()] bool vbCanceled, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] GFeature objFeature);
        
        /// <summary>
        /// Trapping _GFeatureClassEvents.BeforeEdit
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void BeforeEdit([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] GFeature objFeature, ref bool vbCancel);
        
        /// <summary>
        /// Trapping _GFeatureClassEvents.AfterEdit
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void AfterEdit([System.Runtime.InteropServices.InAttribute()] bool vbCanceled, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] GFeature objFeature);
        
        /// <summary>
        /// Trapping _GFeatureClassEvents.BeforeCancelUpdate
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void BeforeCancelUpdate([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] GFeature objFeature, ref bool vbCancel);
        
        /// <summary>
        /// Trapping _GFeatureClassEvents.AfterCancelUpdate
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void AfterCancelUpdate([System.Runtime.InteropServices.InAttribute()] bool vbCanceled, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] GFeature objFeature);
        
        /// <summary>
        /// Trapping _GFeatureClassEvents.BeforeUpdate
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void BeforeUpdate([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] GFeature objFeature, ref bool vbCancel);
        
        /// <summary>
        /// Trapping _GFeatureClassEvents.AfterUpdate
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void AfterUpdate([System.Runtime.InteropServices.InAttribute()] bool vbCanceled, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] GFeature objFeature);
        
        /// <summary>
        /// Trapping _GFeatureClassEvents.BeforeDelete
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void BeforeDelete([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] GFeature objFeature, ref bool vbCancel);
        
        /// <summary>
        /// Trapping _GFeatureClassEvents.AfterDelete
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void AfterDelete([System.Runtime.InteropServices.InAttribute()] bool vbCanceled, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object vKeys);
    }

    /// <summary>
    /// Delegate _GFeatureClassEvents_BeforeAddNewEventHandler
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _GFeatureClassEvents_BeforeAddNewEventHandler(out bool pvbCancel);
    
    /// <summary>
    /// Delegate _GFeatureClassEvents_AfterAddNewEventHandler
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _GFeatureClassEvents_AfterAddNewEventHandler([System.Runtime.InteropServices.InAttribute()] bool vbCanceled, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] GFeature objFeature);
    
    /// <summary>
    /// Delegate _GFeatureClassEvents_BeforeEditEventHandler
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _GFeatureClassEvents_BeforeEditEventHandler([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] GFeature objFeature, out bool vbCancel);
    
    /// <summary>
    /// Delegate _GFeatureClassEvents_AfterEditEventHandler
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _GFeatureClassEvents_AfterEditEventHandler([System.Runtime.InteropServices.InAttribute()] bool vbCanceled, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] GFeature objFeature);
    
    /// <summary>
    /// Delegate _GFeatureClassEvents_BeforeCancelUpdateEventHandler
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _GFeatureClassEvents_BeforeCancelUpdateEventHandler([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] GFeature objFeature, out bool vbCancel);
    
    /// <summary>
    /// Delegate _GFeatureClassEvents_AfterCancelUpdateEventHandler
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _GFeatureClassEvents_AfterCancelUpdateEventHandler([System.Runtime.InteropServices.InAttribute()] bool vbCanceled, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] GFeature objFeature);
    
    /// <summary>
    /// Delegate _GFeatureClassEvents_BeforeUpdateEventHandler
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _GFeatureClassEvents_BeforeUpdateEventHandler([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] GFeature objFeature, out bool vbCancel);
    
    /// <summary>
    /// Delegate _GFeatureClassEvents_AfterUpdateEventHandler
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _GFeatureClassEvents_AfterUpdateEventHandler([System.Runtime.InteropServices.InAttribute()] bool vbCanceled, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] GFeature objFeature);
    
    /// <summary>
    /// Delegate _GFeatureClassEvents_BeforeDeleteEventHandler
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _GFeatureClassEvents_BeforeDeleteEventHandler([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] GFeature objFeature, out bool vbCancel);
    
    /// <summary>
    /// Delegate _GFeatureClassEvents_AfterDeleteEventHandler
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _GFeatureClassEvents_AfterDeleteEventHandler([System.Runtime.InteropServices.InAttribute()] bool vbCanceled, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object vKeys);
}

#pragma warning restore 1591
