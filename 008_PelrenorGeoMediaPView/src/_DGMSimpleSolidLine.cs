/*
 * Declares how .NET sees the COM simple solid line style. It extends _DGMStyleBase and carries
 * only a redeclared Copy.
 */
namespace Pelrenor.GeoMedia.PView {
    using System.Runtime.InteropServices;
    
    
    [System.Runtime.InteropServices.ComImport()]
    [System.Runtime.InteropServices.GuidAttribute("BDBEFE92-D9BF-11CF-99AD-08003601E42C")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FHidden | System.Runtime.InteropServices.TypeLibTypeFlags.FDual | System.Runtime.InteropServices.TypeLibTypeFlags.FNonExtensible | System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
    public interface _DGMSimpleSolidLine : Pelrenor.GeoMedia.PView._DGMStyleBase {
        
        /// <summary>
        /// Redeclared with new because a COM import interface gets vtable slots only for the
        /// members it declares itself. It keeps the signature and dispatch ID of the base Copy.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743809)]
        new void Copy([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Out()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.IDispatch)] ref object pNewStyle);
    }
}
