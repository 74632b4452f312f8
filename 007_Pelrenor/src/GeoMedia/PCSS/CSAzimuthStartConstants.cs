/*
 * Azimuth start directions numbered in order: north 0, south 1, east 2, west 3.
 */
#pragma warning disable 1591

namespace Pelrenor.GeoMedia.PCSS
{
    public enum CSAzimuthStartConstants
    {
        csasNorth,
        csasSouth,
        csasEast,
        csasWest
    }
}
