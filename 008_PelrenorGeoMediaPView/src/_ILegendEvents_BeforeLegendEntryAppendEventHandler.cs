/*
 * Delegate for BeforeLegendEntryAppend. The interface method takes pvbCancel by ref, but this
 * delegate takes it out, so a handler cannot read an incoming value and must always assign one.
 * When several handlers are combined, the value left behind is the one the last handler wrote.
 */
namespace Pelrenor.GeoMedia.PView {
    using System.Runtime.InteropServices;
    
    
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _ILegendEvents_BeforeLegendEntryAppendEventHandler(
                [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] LegendEntry pobjLegendEntry, 
                [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] LegendEntries pobjLegendEntries, 
                [System.Runtime.InteropServices.In()] int lIndex, 
                [System.Runtime.InteropServices.Out()] out bool pvbCancel);
}
