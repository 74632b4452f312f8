/*
 * Delegate matching AfterLegendEntryChange. The entry, the short change code and the flag are all
 * passed in by value.
 */
namespace Pelrenor.GeoMedia.PView {
    using System.Runtime.InteropServices;
    
    
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _ILegendEvents_AfterLegendEntryChangeEventHandler(
                [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] LegendEntry pobjLegendEntry, 
                [System.Runtime.InteropServices.In()] short shChangeType, 
                [System.Runtime.InteropServices.In()] bool vbCancel);
}
