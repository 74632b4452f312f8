namespace Pelrenor.GeoMedia.PView {
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    
    
    /// <summary>
    /// Specifies a style that can be applied to a value or string. Defines the
    /// text font of a specific value.
    /// </summary>
    /// <remarks>
    /// <para>Default interface: <see cref="Pelrenor.GeoMedia.PView._DGMTextStyle" /></para>
    /// <para>GUID: {9A593012-30DC-11D0-99B8-08003601E42C}</para>
    /// </remarks>
    [ClassInterfaceAttribute(ClassInterfaceType.None)]
    [GuidAttribute("9A593012-30DC-11D0-99B8-08003601E42C")]
    [ComImportAttribute()]
    [TypeLibType(TypeLibTypeFlags.FCanCreate | TypeLibTypeFlags.FHidden)]
    public class TextStyleClass : _DGMTextStyle, TextStyle {
        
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
