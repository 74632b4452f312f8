/*
 * Wraps a COM pipe wrapper whose single OnLoad call passes a custom pipe object to the COM side as
 * an IDispatch pointer, so whatever is passed must be reachable through IDispatch.
 */
namespace Pelrenor.GeoMedia.PDBPipe {
    using System.Runtime.InteropServices;
    using System.Runtime.CompilerServices;
    
    
    /// <summary>
    /// Implementation class for the ComClass SpatialFilterWrapperClass
    /// </summary>
    [ComImportAttribute()]
    [GuidAttribute("01419221-5EFA-11D5-9899-006097382AF3")]
    [ClassInterfaceAttribute(ClassInterfaceType.None)]
    [TypeLibTypeAttribute(((short)(TypeLibTypeFlags.FCanCreate | TypeLibTypeFlags.FHidden)))]
    public class SpatialFilterWrapperClass : IGMCustomPipeWrapper, SpatialFilterWrapper {
        /// <summary>
        /// Returns nothing, so the only sign of a rejected pipe object is an exception raised from
        /// a failing HRESULT.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        public virtual extern void OnLoad([InAttribute()] [MarshalAs(UnmanagedType.IDispatch)] object pCustomPipe);
    }
}
