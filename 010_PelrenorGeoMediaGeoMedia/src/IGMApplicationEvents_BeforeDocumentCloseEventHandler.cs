/*
 * Handler for a COM event that carries only an out flag, which C# requires every handler to assign
 * before returning.
 */
namespace Pelrenor.GeoMedia.GeoMedia
{
    using System.Runtime.InteropServices;
    using System.Runtime.CompilerServices;

    [ComVisible(false)]
    public delegate void IGMApplicationEvents_BeforeDocumentCloseEventHandler(out bool vbCancel);
}
