namespace Pelrenor.GeoMedia.PClient {
    using System.Runtime.InteropServices;
    
    
    /// <summary>
    /// Entry in the server registry for a particular IID
    /// </summary>
    [ComImportAttribute()]
    [GuidAttribute("9DA84491-02A8-11D0-A1AE-08003601D502")]
    [TypeLibTypeAttribute(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable)]
    public interface DGDOServerRegEntry {
        
        /// <summary>
        /// Generic method to return named names for native controls (controls that don't derive from a GMSheetObject)
        /// </summary>
        /// <param name="Name">Name for which to retrieve a value for</param>
        /// <param name="Value">Value for the name requested</param>        
        [DispIdAttribute(1610743819)]
        void GetNativeControlsNamedValue([In] [MarshalAs(UnmanagedType.BStr)] string Name, [MarshalAs(UnmanagedType.BStr)] out string Value);
    }
}
