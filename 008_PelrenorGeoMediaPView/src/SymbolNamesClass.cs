namespace Pelrenor.GeoMedia.PView {
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    using System;
    
    
    /// <summary>Iterator over the collection of available symbol type names.</summary>
    /// <remarks>
    /// <para>Default interface: <see cref="Pelrenor.GeoMedia.PView._DGMSymbolNames" /></para>
    /// <para>GUID: {4B905431-3120-11D1-B320-08003604E802}</para>
    /// </remarks>
    [ClassInterfaceAttribute(ClassInterfaceType.None)]
    [GuidAttribute("4B905431-3120-11D1-B320-08003604E802")]
    [ComImportAttribute()]
    [TypeLibType(TypeLibTypeFlags.FCanCreate | TypeLibTypeFlags.FHidden)]
    public class SymbolNamesClass : _DGMSymbolNames, SymbolNames, System.Collections.IEnumerable {
        
        /// <summary>Retrieves an element from the symbol name collection.</summary>
        [DispId(1610743809)]
        [return : MarshalAs(UnmanagedType.BStr)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern string Item([In()] int nIndex);
        
        /// <summary>Supports the GeoMedia object model.</summary>
        [DispId(-4)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden)]
        [return : MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, Custo" +
            "mMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3" +
            "a")]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern System.Collections.IEnumerator GetEnumerator();
    }
}
