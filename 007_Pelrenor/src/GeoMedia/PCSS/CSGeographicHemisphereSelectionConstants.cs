/*
 * Hemisphere choice: northern is 0, southern is 1.
 */
#pragma warning disable 1591

namespace Pelrenor.GeoMedia.PCSS
{
    public enum CSGeographicHemisphereSelectionConstants
    {
        csghsNorthern,
        csghsSouthern
    }
}
