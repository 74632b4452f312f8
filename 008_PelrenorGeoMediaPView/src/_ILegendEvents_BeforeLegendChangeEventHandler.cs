/*
 * Delegate for BeforeLegendChange. pvbCancel is out, so every handler must assign it before
 * returning.
 */
namespace Pelrenor.GeoMedia.PView {
    using System.Runtime.InteropServices;
    
    
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _ILegendEvents_BeforeLegendChangeEventHandler(
                [System.Runtime.InteropServices.In()] short shChangeType, 
                [System.Runtime.InteropServices.Out()] out bool pvbCancel);
}
