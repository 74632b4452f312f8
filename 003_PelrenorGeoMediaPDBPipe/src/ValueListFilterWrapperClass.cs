/*
 * Wraps a COM pipe wrapper whose only call, OnLoad, hands a custom pipe object to the COM side as
 * an IDispatch pointer. It mirrors SpatialFilterWrapperClass under a different Guid.
 */
namespace Pelrenor.GeoMedia.PDBPipe {
    using System.Runtime.InteropServices;
    using System.Runtime.CompilerServices;
    
    
    /// <summary>
    /// Implementation class for the ComClass ValueListFilterWrapperClass
    /// </summary>
    [ComImportAttribute()]
    [GuidAttribute("B3AE0CDA-1AA5-4DC4-AA95-B9881806516A")]
    [ClassInterfaceAttribute(ClassInterfaceType.None)]
    [TypeLibTypeAttribute(((short)(TypeLibTypeFlags.FCanCreate | TypeLibTypeFlags.FHidden)))]
    public class ValueListFilterWrapperClass : IGMCustomPipeWrapper, ValueListFilterWrapper {
        /// <summary>
        /// The argument must be reachable through IDispatch, and failures come back as exceptions.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        public virtual extern void OnLoad([InAttribute()] [MarshalAs(UnmanagedType.IDispatch)] object pCustomPipe);
    }
}
