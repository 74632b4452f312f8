/*
 * Handler for a COM notification that passes the dockable control as IDispatch and returns
 * nothing, so it has no cancel flag.
 */
namespace Pelrenor.GeoMedia.GeoMedia
{
    using System.Runtime.InteropServices;
    using System.Runtime.CompilerServices;

    [ComVisible(false)]
    public delegate void IGMApplicationEvents_DockableControlGotFocusEventHandler([In, MarshalAs(UnmanagedType.IDispatch)] object pDockableControl);
}
