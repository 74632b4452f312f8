/*
 * Wraps a second COM filter service with the same seven members and DispIds as
 * SpatialFilterServiceClass, so hosts can drive both through one dispatch layout. It takes an
 * ExtendedPropertySet for saving and loading, no-argument notifications, and a GRecordset for
 * validation and evaluation. Nothing on the managed side holds state or orders the calls; each
 * call goes straight to the COM object.
 */
namespace Pelrenor.GeoMedia.PDBPipe {
    using System.Runtime.InteropServices;
    using System.Runtime.CompilerServices;
    
    
    /// <summary>
    /// Implementation class for the ComClass ValueListFilterServiceClass
    /// </summary>
    [ComImportAttribute()]
    [GuidAttribute("7E84B333-AC6C-4049-90E8-2D434A50967C")]
    [ClassInterfaceAttribute(ClassInterfaceType.None)]
    [TypeLibTypeAttribute(((short)(TypeLibTypeFlags.FCanCreate | TypeLibTypeFlags.FHidden)))]
    public class ValueListFilterServiceClass : IValueListFilterService, ValueListFilterService {
        /// <summary>
        /// OnSave returns a bool where OnLoad returns nothing; the COM object decides what the bool
        /// means.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610743809)]
        public virtual extern bool OnSave([InAttribute()] [MarshalAs(UnmanagedType.Interface)] ExtendedPropertySet pIExtendedPropertySet);
        
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610743810)]
        public virtual extern void OnLoad([InAttribute()] [MarshalAs(UnmanagedType.Interface)] ExtendedPropertySet pIExtendedPropertySet);
        
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610743811)]
        public virtual extern void OnClose();
        
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610743812)]
        public virtual extern void OnBeginCompletePass();
        
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610743813)]
        public virtual extern void OnEndCompletePass();
        
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610743814)]
        public virtual extern void ValidateInputs([InAttribute()] [MarshalAs(UnmanagedType.Interface)] GRecordset pInputGRecordset);
        
        /// <summary>
        /// The input recordset crosses as an interface pointer, and the bool result comes from the
        /// COM object.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610743815)]
        public virtual extern bool EvaluateRecord([InAttribute()] [MarshalAs(UnmanagedType.Interface)] GRecordset pInputGRecordset);
    }
}
