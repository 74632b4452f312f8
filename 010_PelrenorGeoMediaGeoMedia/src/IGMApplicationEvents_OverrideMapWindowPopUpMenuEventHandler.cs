/*
 * Like the hover handler, but it takes only the map window and a two-dimensional x, y point before
 * the out flag.
 */
namespace Pelrenor.GeoMedia.GeoMedia
{
    using System.Runtime.InteropServices;
    using System.Runtime.CompilerServices;

    [ComVisible(false)]
    public delegate void IGMApplicationEvents_OverrideMapWindowPopUpMenuEventHandler([In, MarshalAs(UnmanagedType.IDispatch)] object pMapWindow, [In] double x, [In] double y, out bool vbCancel);
}
