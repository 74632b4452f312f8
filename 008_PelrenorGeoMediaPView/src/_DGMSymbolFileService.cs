/*
 * Declares a COM service that looks up a symbol object by name.
 */
namespace Pelrenor.GeoMedia.PView {
    using System.Runtime.InteropServices;
    
    
    /// <summary>
    /// This GUID is the interface ID used when a COM object is cast to this type, so changing it
    /// makes that cast fail.
    /// </summary>
    [System.Runtime.InteropServices.ComImport()]
    [System.Runtime.InteropServices.GuidAttribute("F5709DD3-1420-11D1-B319-08003604E802")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FHidden | System.Runtime.InteropServices.TypeLibTypeFlags.FDual | System.Runtime.InteropServices.TypeLibTypeFlags.FNonExtensible | System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
    public interface _DGMSymbolFileService {
        
        /// <summary>
        /// The name goes out as a BSTR and the result comes back as a late-bound IDispatch object.
        /// Callers must cast it or use dynamic to reach its members.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743811)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.IDispatch)]
        object GetSymbol([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string bstrName);
    }
}
