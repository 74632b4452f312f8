/*
 * Delegate whose handler gets one bool, passed by value.
 */
namespace Pelrenor.GeoMedia.GeoMedia
{
  using System.Runtime.CompilerServices;
  using System.Runtime.InteropServices;
  
  
  [ComVisible(false)]
  public delegate void IGMApplicationEvents_AfterDocumentOpenEventHandler([In()] bool vbCancel);
}
