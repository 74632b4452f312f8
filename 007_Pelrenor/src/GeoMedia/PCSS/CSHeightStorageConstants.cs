/*
 * Height storage kinds: orthometric 0, geometric 1, unspecified 2.
 */
#pragma warning disable 1591

namespace Pelrenor.GeoMedia.PCSS
{
    public enum CSHeightStorageConstants
    {
        cshStorageOrthometric,
        cshStorageGeometric,
        cshStorageUnspecified
    }
}
