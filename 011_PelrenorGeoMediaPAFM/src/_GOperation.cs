#pragma warning disable 1591

namespace Pelrenor.GeoMedia.PAFM {
    using System.Runtime.InteropServices;
    
    
    /// <summary>
    /// Dispatch interface for _GOperation
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.GuidAttribute("8E1761A7-74D8-11D3-8480-0050040CD125")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FDual | System.Runtime.InteropServices.TypeLibTypeFlags.FNonExtensible | System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
    public interface _GOperation {
        
        /// <summary>
        /// DISPID: 4
        /// Function _GOperation.Invoke
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(4)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Invoke();
    }
}

#pragma warning restore 1591
