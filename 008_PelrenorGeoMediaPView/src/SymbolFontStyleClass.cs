namespace Pelrenor.GeoMedia.PView {
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    
    
    /// <summary>Interface used to create new symbol style objects.</summary>
    /// <remarks>
    /// <para>Default interface: <see cref="Pelrenor.GeoMedia.PView._DGMSymbolFontStyle" /></para>
    /// <para>GUID: {8CBB17B1-4FB8-11D0-B2E7-08003604E802}</para>
    /// </remarks>
    [ClassInterfaceAttribute(ClassInterfaceType.None)]
    [GuidAttribute("8CBB17B1-4FB8-11D0-B2E7-08003604E802")]
    [ComImportAttribute()]
    [TypeLibType(TypeLibTypeFlags.FCanCreate | TypeLibTypeFlags.FHidden)]
    public class SymbolFontStyleClass : _DGMSymbolFontStyle, SymbolFontStyle {
        
        /// <summary>
        /// Copy this style object and place it into an object pointer.
        /// </summary>
        /// <param name="pNewStyle">
        /// An object pointer. Upon return the pointer points to the new style object.
        /// The memory to create the style object is internally allocated and must be
        /// freed by the caller when done.
        /// </param>
        [DispId(1610743809)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void Copy([In()] [MarshalAs(UnmanagedType.IDispatch)] [Out()] ref object pNewStyle);
    }
}
