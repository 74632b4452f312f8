/*
 * Delegate for a handler that receives a dockable control as IDispatch and a by-value flag it
 * cannot change.
 */
namespace Pelrenor.GeoMedia.GeoMedia
{
  using System.Runtime.CompilerServices;
  using System.Runtime.InteropServices;
  
  
  [ComVisible(false)]
  public delegate void IGMApplicationEvents_AfterDockableControlHideEventHandler([In()] [MarshalAs(UnmanagedType.IDispatch)] object pDockableControl, [In()] bool vbCancel);
}
