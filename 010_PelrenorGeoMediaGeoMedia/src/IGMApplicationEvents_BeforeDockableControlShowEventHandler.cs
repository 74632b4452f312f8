/*
 * Same shape as the hide handler: the dockable control arrives as IDispatch, and the handler must
 * set vbCancel before returning.
 */
namespace Pelrenor.GeoMedia.GeoMedia
{
    using System.Runtime.InteropServices;
    using System.Runtime.CompilerServices;

    [ComVisible(false)]
    public delegate void IGMApplicationEvents_BeforeDockableControlShowEventHandler([In, MarshalAs(UnmanagedType.IDispatch)] object pDockableControl, out bool vbCancel);
}
