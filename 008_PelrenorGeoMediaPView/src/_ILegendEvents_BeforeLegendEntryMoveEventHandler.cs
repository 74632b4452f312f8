/*
 * Delegate for BeforeLegendEntryMove, with the entry, the target collection and the index as
 * inputs. pvbCancel is out, so each handler must set it even when it has no reason to object.
 */
namespace Pelrenor.GeoMedia.PView {
    using System.Runtime.InteropServices;
    
    
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _ILegendEvents_BeforeLegendEntryMoveEventHandler(
                [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] LegendEntry pobjLegendEntry, 
                [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] LegendEntries pobjLegendEntries, 
                [System.Runtime.InteropServices.In()] int lIndex, 
                [System.Runtime.InteropServices.Out()] out bool pvbCancel);
}
