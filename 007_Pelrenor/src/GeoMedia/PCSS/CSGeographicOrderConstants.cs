/*
 * Coordinate order: longitude then latitude is 0, latitude then longitude is 1.
 */
#pragma warning disable 1591

namespace Pelrenor.GeoMedia.PCSS
{
    public enum CSGeographicOrderConstants
    {
        csgoLongitudeLatitude,
        csgoLatitudeLongitude
    }
}
