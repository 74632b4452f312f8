/*
 * Declares the COM interface for a text style. Like the other style interfaces, it derives from
 * _DGMStyleBase and holds only Copy.
 */
namespace Pelrenor.GeoMedia.PView {
    using System.Runtime.InteropServices;
    
    
    [System.Runtime.InteropServices.ComImport()]
    [System.Runtime.InteropServices.GuidAttribute("9A593011-30DC-11D0-99B8-08003601E42C")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FHidden | System.Runtime.InteropServices.TypeLibTypeFlags.FDual | System.Runtime.InteropServices.TypeLibTypeFlags.FNonExtensible | System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
    public interface _DGMTextStyle : Pelrenor.GeoMedia.PView._DGMStyleBase {
        
        /// <summary>
        /// The caller's variable may hold a different object after the call. Read it again
        /// afterwards rather than relying on a reference taken before.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743809)]
        new void Copy([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Out()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.IDispatch)] ref object pNewStyle);
    }
}
