/*
 * Handler shape for a COM event whose only argument is an out flag that the handler must assign.
 */
namespace Pelrenor.GeoMedia.GeoMedia
{
    using System.Runtime.InteropServices;
    using System.Runtime.CompilerServices;

    [ComVisible(false)]
    public delegate void IGMApplicationEvents_BeforeDockableControlNewEventHandler(out bool vbCancel);
}
