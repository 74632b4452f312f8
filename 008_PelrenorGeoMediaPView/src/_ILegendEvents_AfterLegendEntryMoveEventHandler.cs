/*
 * Delegate matching AfterLegendEntryMove, with all four parameters as inputs. ComVisible(false)
 * keeps this delegate type out of what COM clients can see.
 */
namespace Pelrenor.GeoMedia.PView {
    using System.Runtime.InteropServices;
    
    
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _ILegendEvents_AfterLegendEntryMoveEventHandler(
                [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] LegendEntry pobjLegendEntry, 
                [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] LegendEntries pobjLegendEntries, 
                [System.Runtime.InteropServices.In()] int lIndex, 
                [System.Runtime.InteropServices.In()] bool vbCancel);
}
