/*
 * Handler signature for an IGMApplicationEvents event: an IDispatch control and an input-only
 * boolean, passed by value.
 */
namespace Pelrenor.GeoMedia.GeoMedia
{
  using System.Runtime.CompilerServices;
  using System.Runtime.InteropServices;
  
  
  [ComVisible(false)]
  public delegate void IGMApplicationEvents_AfterDockableControlDeleteEventHandler([In()] [MarshalAs(UnmanagedType.IDispatch)] object pDockableControl, [In()] bool vbCancel);
}
