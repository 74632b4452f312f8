/*
 * Delegate for the parameterless Change event of _StyleDefinitionEvents.
 */
namespace Pelrenor.GeoMedia.PView {
    using System.Runtime.InteropServices;
    
    
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _StyleDefinitionEvents_ChangeEventHandler();
}
