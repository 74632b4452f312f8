/*
 * Where a description applies: on input is 0, on output is 1.
 */
#pragma warning disable 1591

namespace Pelrenor.GeoMedia.PCSS
{
    public enum CSDescriptionConstants
    {
        csdOnInput,
        csdOnOutput
    }
}
