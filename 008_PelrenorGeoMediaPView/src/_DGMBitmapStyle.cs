namespace Pelrenor.GeoMedia.PView {
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    
    
    /// <summary>
    /// Interface shared by all style objects to create a copy of a style object.
    /// This is an hidden interface and is not meant to be exposed in the customer documentation.
    /// </summary>
    /// <remarks>
    /// <para>GUID: {A3745381-E404-11CF-99AF-08003601E42C}</para>
    /// </remarks>
    [ComImportAttribute()]
    [TypeLibType(TypeLibTypeFlags.FDispatchable | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FHidden)]
    [GuidAttribute("A3745381-E404-11CF-99AF-08003601E42C")]
    public interface _DGMBitmapStyle : _DGMStyleBase {
        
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
