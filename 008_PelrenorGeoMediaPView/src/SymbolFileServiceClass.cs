namespace Pelrenor.GeoMedia.PView {
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    
    
    /// <summary>Interface used to retrieve symbol objects from predefined symbol files.</summary>
    /// <remarks>
    /// <para>Default interface: <see cref="Pelrenor.GeoMedia.PView._DGMSymbolFileService" /></para>
    /// <para>GUID: {F5709DD5-1420-11D1-B319-08003604E802}</para>
    /// </remarks>
    [ClassInterfaceAttribute(ClassInterfaceType.None)]
    [GuidAttribute("F5709DD5-1420-11D1-B319-08003604E802")]
    [ComImportAttribute()]
    [TypeLibType(TypeLibTypeFlags.FCanCreate | TypeLibTypeFlags.FHidden)]
    public class SymbolFileServiceClass : _DGMSymbolFileService, SymbolFileService {
        
        /// <summary>
        /// Retrieves a symbol from a predefined symbol collection by specifying the symbol name.
        /// </summary>
        [DispId(1610743811)]
        [return : MarshalAs(UnmanagedType.IDispatch)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern object GetSymbol([In()] [MarshalAs(UnmanagedType.BStr)] string bstrName);
    }
}
