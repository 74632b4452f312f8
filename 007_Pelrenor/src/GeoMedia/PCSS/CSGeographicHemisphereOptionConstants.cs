/*
 * Hemisphere display options numbered 0 to 5: the four sign conventions first, then prefixed and
 * appended hemisphere designators.
 */
#pragma warning disable 1591

namespace Pelrenor.GeoMedia.PCSS
{
    public enum CSGeographicHemisphereOptionConstants
    {
        csghoPositiveEastNorth,
        csghoPositiveWestSouth,
        csghoPositiveEastSouth,
        csghoPositiveWestNorth,
        csghoPrefixHemisphereDesignator,
        csghoAppendHemisphereDesignator
    }
}
