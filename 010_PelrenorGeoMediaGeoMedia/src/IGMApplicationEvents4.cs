/*
 * Delegate whose handler receives the control through IDispatch and a bool that is never written
 * back.
 */
namespace Pelrenor.GeoMedia.GeoMedia
{
  using System.Runtime.CompilerServices;
  using System.Runtime.InteropServices;
  
  
  [ComVisible(false)]
  public delegate void IGMApplicationEvents_AfterDockableControlShowEventHandler([In()] [MarshalAs(UnmanagedType.IDispatch)] object pDockableControl, [In()] bool vbCancel);
}
