/*
 * Delegate for a handler that receives only a by-value bool flag.
 */
namespace Pelrenor.GeoMedia.GeoMedia
{
  using System.Runtime.CompilerServices;
  using System.Runtime.InteropServices;
  
  
  [ComVisible(false)]
  public delegate void IGMApplicationEvents_AfterDocumentCloseEventHandler([In()] bool vbCancel);
}
