namespace Pelrenor.GeoMedia.PView {
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    
    
    /// <summary>
    /// Interface shared by all style objects to create a copy of a style object.
    /// This is an hidden interface and is not meant to be exposed in the customer documentation.
    /// </summary>
    /// <remarks>
    /// <para>GUID: {3FD99C47-1D62-11D0-99B7-08003601E42C}</para>
    /// </remarks>
    [ComImportAttribute()]
    [GuidAttribute("3FD99C47-1D62-11D0-99B7-08003601E42C")]
    [TypeLibType(TypeLibTypeFlags.FDispatchable | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FHidden)]
    public interface _DGMHandleStyle : _DGMStyleBase {
        
        /// <summary>
        /// Copy this style object and place it into an object pointer.
        /// </summary>
        /// <param name="pNewStyle">
        /// An object pointer. Upon return the pointer points to the new style object.
        /// The memory to create the style object is internally allocated and must be
        /// freed by the caller when done.
        /// </param>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743809)]
        void Copy([In()] [MarshalAs(UnmanagedType.IDispatch)] [Out()] ref object pNewStyle);
    }
}
