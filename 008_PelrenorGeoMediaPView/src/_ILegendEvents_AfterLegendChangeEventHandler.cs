/*
 * Delegate matching AfterLegendChange, taking the change code and the flag by value.
 */
namespace Pelrenor.GeoMedia.PView {
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _ILegendEvents_AfterLegendChangeEventHandler(
                [System.Runtime.InteropServices.In()] short shChangeType, 
                [System.Runtime.InteropServices.In()] bool vbCancel);
}
