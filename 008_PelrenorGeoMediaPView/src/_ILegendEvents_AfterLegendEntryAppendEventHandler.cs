/*
 * Delegate matching AfterLegendEntryAppend. Like that method, it receives only the entry and
 * vbCancelled, with no collection or index.
 */
namespace Pelrenor.GeoMedia.PView {
    using System.Runtime.InteropServices;
    
    
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _ILegendEvents_AfterLegendEntryAppendEventHandler(
                [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] LegendEntry pobjLegendEntry, 
                [System.Runtime.InteropServices.In()] bool vbCancelled);
}
