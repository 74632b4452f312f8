/*
 * Declares a COM style definition with two methods that each return a StyleDefinition. It also
 * exposes a StyleDefinitions collection and a StyleProperties collection through read-only
 * properties.
 */
namespace Pelrenor.GeoMedia.PView {
    using System.Runtime.InteropServices;
    
    
    [System.Runtime.InteropServices.ComImport()]
    [System.Runtime.InteropServices.GuidAttribute("09713455-9D72-11D5-9283-0000E22B9EF0")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FDual | System.Runtime.InteropServices.TypeLibTypeFlags.FNonExtensible | System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
    public interface _StyleDefinition {
        
        /// <summary>
        /// Returns a StyleDefinition by interface pointer. CreateLink and Copy share one signature,
        /// so how their results differ is decided by the COM object.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(7)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        StyleDefinition CreateLink();
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(8)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        StyleDefinition Copy();

        /// <summary>
        /// Both properties are read-only from .NET. They follow the two methods in declaration
        /// order, and for a dual interface that order fixes the vtable slots, so members must not
        /// be reordered.
        /// </summary>
        [DispId(1)]
        StyleDefinitions StyleDefinitions { [return: MarshalAs(UnmanagedType.Interface)] get; }

        [DispId(2)]
        StyleProperties StyleProperties { [return: MarshalAs(UnmanagedType.Interface)] get; }
    }
}
