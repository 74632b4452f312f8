/*
 * Parameterless delegate, kept out of COM exposure by ComVisible(false).
 */
namespace Pelrenor.GeoMedia.GeoMedia
{
  using System.Runtime.CompilerServices;
  using System.Runtime.InteropServices;
  
  
  [ComVisible(false)]
  public delegate void IGMApplicationEvents_ApplicationExitCanceledEventHandler();
}
