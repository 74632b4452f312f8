/*
 * Declares the document-save handler shape; the handler must assign the out vbCancel flag before
 * returning.
 */
namespace Pelrenor.GeoMedia.GeoMedia
{
    using System.Runtime.InteropServices;
    using System.Runtime.CompilerServices;

    [ComVisible(false)]
    public delegate void IGMApplicationEvents_BeforeDocumentSaveEventHandler([In, MarshalAs(UnmanagedType.BStr)] string fileName, out bool vbCancel);
}
