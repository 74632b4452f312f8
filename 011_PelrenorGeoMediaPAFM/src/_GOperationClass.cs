#pragma warning disable 1591

namespace Pelrenor.GeoMedia.PAFM {
    using System.Runtime.InteropServices;
    
    
    /// <summary>
    /// Dispatch interface for _GOperationClass
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.GuidAttribute("DF466829-41D3-11D3-8213-000000000000")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FDual | System.Runtime.InteropServices.TypeLibTypeFlags.FNonExtensible | System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
    public interface _GOperationClass {
        
        /// <summary>
        /// DISPID: 5
        /// Function _GOperationClass.GetOperation
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(5)]
        [return: System.Runtime.InteropServices.MarshalAs(UnmanagedType.Interface)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        GOperation GetOperation([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.Optional()] [System.Runtime.InteropServices.MarshalAs(UnmanagedType.IDispatch)] object objDataBound);
    }
}

#pragma warning restore 1591
