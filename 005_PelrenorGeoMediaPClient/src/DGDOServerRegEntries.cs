namespace Pelrenor.GeoMedia.PClient {
    using System.Runtime.InteropServices;
    using System.Collections;
    using System.Reflection;
    
    
    /// <summary>
    /// Entry in the server registry for a particular IID
    /// </summary>
    [ComImportAttribute()]
    [DefaultMemberAttribute("Item")]
    [GuidAttribute("5B5DB730-02AA-11D0-A1AE-08003601D502")]
    [TypeLibTypeAttribute(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable)]
    public interface DGDOServerRegEntries : IEnumerable {
        
        /// <summary>
        /// Entry in the server registry for a particular IID
        /// </summary>
        /// <param name="index">Entry in the server registry for a particular IID</param>
        /// <returns>Entry in the server registry for a particular IID</returns>
        [DispIdAttribute(0)]
        [return: MarshalAs(UnmanagedType.Interface)]
        GDOServerRegEntry Item([In] [MarshalAs(UnmanagedType.Struct)] object index);
        
        /// <summary>
        /// Returns an IEnumVARIANT - rarely used directly (most languages have syntax to make use of these without going directly against the interface)
        /// </summary>
        [TypeLibFuncAttribute(TypeLibFuncFlags.FHidden)]
        [DispIdAttribute(-4)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        new IEnumerator GetEnumerator();
    }
}
