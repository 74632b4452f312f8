#pragma warning disable 1591

namespace Pelrenor.GeoMedia.PAFM {
    using System.Runtime.InteropServices;
    
    
    /// <summary>
    /// Dispatch interface for _GPersist
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.GuidAttribute("097133B6-9D72-11D5-9283-0000E22B9EF0")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FDual | System.Runtime.InteropServices.TypeLibTypeFlags.FNonExtensible | System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
    public interface _GPersist {
        
        /// <summary>
        /// DISPID: 6
        /// Function _GPersist.IsValidParentObject
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(6)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        bool IsValidParentObject([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(UnmanagedType.IDispatch)] object objParentObject);
        
        /// <summary>
        /// DISPID: 8
        /// Function _GPersist.Validate
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(8)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        bool Validate([System.Runtime.InteropServices.InAttribute()] Pelrenor.GeoMedia.PAFM.TraversalConstants shTraversalConstant, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] [System.Runtime.InteropServices.MarshalAs(UnmanagedType.Struct)] ref object pvErrors);
    }
}

#pragma warning restore 1591
