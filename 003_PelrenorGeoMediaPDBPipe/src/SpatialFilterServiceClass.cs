/*
 * Wraps a COM filter service. A host hands it an ExtendedPropertySet to save or load settings, a
 * GRecordset to validate or evaluate, and several no-argument notifications, and each call is
 * forwarded to the COM object. The wrapper keeps no managed state and enforces no call order, so
 * any sequencing the service relies on is up to the host. Its DispIds match
 * ValueListFilterServiceClass member for member, so the two share one dispatch layout.
 */
namespace Pelrenor.GeoMedia.PDBPipe {
    using System.Runtime.InteropServices;
    using System.Runtime.CompilerServices;
    
    
    /// <summary>
    /// Implementation class for the ComClass SpatialFilterServiceClass
    /// </summary>
    [ComImportAttribute()]
    [GuidAttribute("41D0AC05-9F81-11D4-97CA-006097382AF3")]
    [ClassInterfaceAttribute(ClassInterfaceType.None)]
    [TypeLibTypeAttribute(((short)(TypeLibTypeFlags.FCanCreate | TypeLibTypeFlags.FHidden)))]
    public class SpatialFilterServiceClass : ISpatialFilterService, SpatialFilterService {
        /// <summary>
        /// Unlike OnLoad, OnSave returns a bool, so the caller gets a result back from saving. The
        /// COM object decides what that result means.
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
        /// The recordset arrives as a COM interface pointer, and the bool result comes from the COM
        /// object's evaluation.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610743815)]
        public virtual extern bool EvaluateRecord([InAttribute()] [MarshalAs(UnmanagedType.Interface)] GRecordset pInputGRecordset);
    }
}
