/*
 * Handler that receives the map window and located objects as IDispatch, a point as three doubles
 * (x, y, z), and an out flag it must set.
 */
namespace Pelrenor.GeoMedia.GeoMedia
{
    using System.Runtime.InteropServices;
    using System.Runtime.CompilerServices;

    [ComVisible(false)]
    public delegate void IGMApplicationEvents_OverrideMapWindowHoverEventHandler([In, MarshalAs(UnmanagedType.IDispatch)] object pMapWindow, [In, MarshalAs(UnmanagedType.IDispatch)] object pLocatedObjectsCollection, [In] double x, [In] double y, [In] double z, out bool vbCancel);
}
