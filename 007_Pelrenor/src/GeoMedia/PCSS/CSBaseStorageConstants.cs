/*
 * Base storage kinds: projected 0, geographic 1, geocentric 2.
 */
#pragma warning disable 1591

namespace Pelrenor.GeoMedia.PCSS
{
    public enum CSBaseStorageConstants
    {
        csbsProjected,
        csbsGeographic,
        csbsGeocentric
    }
}
