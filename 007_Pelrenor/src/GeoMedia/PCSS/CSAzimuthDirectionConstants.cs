/*
 * Azimuth turning sense: clockwise is 0, counter-clockwise is 1.
 */
#pragma warning disable 1591

namespace Pelrenor.GeoMedia.PCSS
{
    public enum CSAzimuthDirectionConstants
    {
        csadClockwise,
        csadCounterClockwise
    }
}
