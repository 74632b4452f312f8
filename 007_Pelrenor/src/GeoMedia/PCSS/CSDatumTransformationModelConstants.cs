/*
 * Datum transformation models, listed out of numeric order but covering 0 to 14 with each value
 * used once; csdtUndefined is 0, the default for an unset field.
 */
#pragma warning disable 1591

namespace Pelrenor.GeoMedia.PCSS
{
    public enum CSDatumTransformationModelConstants
    {
        csdtUndefined = 0,
        csdtMultipleRegression = 2,
        csdtNADCONforNAD27toNAD83 = 3,
        csdtNADCONforNAD83toHARN = 9,
        csdtCanadianNational = 8,
        csdtComplexPolynomial = 5,
        csdtBursaWolf = 1,
        csdtStandardMolodensky = 4,
        csdt2ndDegConformalPolynomial = 6,
        csdt2ndDegGeneralPolynomial = 7,
        csdtUserSupplied = 10,
        csdtVERTCON = 11,
        csdtNGAEGM = 12,
        csdtNGSGEOID = 13,
        csdtNGSUSGG = 14
    }
}
