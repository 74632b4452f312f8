/*
 * Delegate whose handler must assign the out flag before it returns.
 */
namespace Pelrenor.GeoMedia.GeoMedia
{
  using System.Runtime.CompilerServices;
  using System.Runtime.InteropServices;
  
  
  [ComVisible(false)]
  public delegate void IGMApplicationEvents_BeforeApplicationExitEventHandler(out bool vbCancel);
}
