/*
 * Delegate for a handler that takes a dockable control and an out flag, which it must assign
 * before returning.
 */
namespace Pelrenor.GeoMedia.GeoMedia
{
  using System.Runtime.CompilerServices;
  using System.Runtime.InteropServices;
  
  
  [ComVisible(false)]
  public delegate void IGMApplicationEvents_BeforeDockableControlDeleteEventHandler([In()] [MarshalAs(UnmanagedType.IDispatch)] object pDockableControl, out bool vbCancel);
}
