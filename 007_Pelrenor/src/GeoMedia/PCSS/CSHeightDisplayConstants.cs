/*
 * Whether heights are shown: yes is 0, so an unset field means show them.
 */
#pragma warning disable 1591

namespace Pelrenor.GeoMedia.PCSS
{
    public enum CSHeightDisplayConstants
    {
        cshDisplayHeightsYes,
        cshDisplayHeightsNo
    }
}
