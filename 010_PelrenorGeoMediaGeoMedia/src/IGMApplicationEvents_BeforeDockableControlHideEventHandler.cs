/*
 * Handler shape for a COM event that gives a dockable control as IDispatch and an out cancel flag
 * the handler must assign.
 */
namespace Pelrenor.GeoMedia.GeoMedia
{
    using System.Runtime.InteropServices;
    using System.Runtime.CompilerServices;

    [ComVisible(false)]
    public delegate void IGMApplicationEvents_BeforeDockableControlHideEventHandler([In, MarshalAs(UnmanagedType.IDispatch)] object pDockableControl, out bool vbCancel);
}
