/*
 * Delegate for BeforeLegendEntryChange. The handler gets the entry and the change code, and must
 * assign pvbCancel, which is out here rather than ref.
 */
namespace Pelrenor.GeoMedia.PView {
    using System.Runtime.InteropServices;
    
    
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _ILegendEvents_BeforeLegendEntryChangeEventHandler(
                [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] LegendEntry pobjLegendEntry, 
                [System.Runtime.InteropServices.In()] short shChangeType, 
                [System.Runtime.InteropServices.Out()] out bool pvbCancel);
}
