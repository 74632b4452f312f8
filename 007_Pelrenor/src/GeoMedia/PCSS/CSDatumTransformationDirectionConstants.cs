/*
 * Datum transformation direction: datum 1 to 2 is 0, datum 2 to 1 is 1.
 */
#pragma warning disable 1591

namespace Pelrenor.GeoMedia.PCSS
{
    public enum CSDatumTransformationDirectionConstants
    {
        csdtdDatum1toDatum2,
        csdtdDatum2toDatum1
    }
}
