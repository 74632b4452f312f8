/*
 * Height sign: positive up is 0, positive down is 1; TypeLibType FHidden hides the enum from type
 * library browsers.
 */
#pragma warning disable 1591

namespace Pelrenor.GeoMedia.PCSS
{
    [global::System.Runtime.InteropServices.TypeLibType(global::System.Runtime.InteropServices.TypeLibTypeFlags.FHidden)]
    public enum CSHeightDirectionConstants
    {
        cshDirectionPositiveUp,
        cshDirectionPositiveDown
    }
}
