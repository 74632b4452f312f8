/*
 * Delegate whose handler gets the dockable control as IDispatch plus a flag copied by value.
 */
namespace Pelrenor.GeoMedia.GeoMedia
{
  using System.Runtime.CompilerServices;
  using System.Runtime.InteropServices;
  
  
  [ComVisible(false)]
  public delegate void IGMApplicationEvents_AfterDockableControlNewEventHandler([In()] [MarshalAs(UnmanagedType.IDispatch)] object pDockableControl, [In()] bool vbCancel);
}
