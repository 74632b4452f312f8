/*
 * Delegate for a handler receiving a single by-value bool.
 */
namespace Pelrenor.GeoMedia.GeoMedia
{
  using System.Runtime.CompilerServices;
  using System.Runtime.InteropServices;
  
  
  [ComVisible(false)]
  public delegate void IGMApplicationEvents_AfterDocumentSaveEventHandler([In()] bool vbCancel);
}
