/*
 * Numbers the complex polynomial models. The values, not the order of the members, are what goes
 * across COM, so each existing number must stay as it is. The Swedish names share values 1 to 3
 * with hidden Sweden aliases, Denmark takes 4 to 6, New Zealand takes 7 to 36, and 0 means
 * undefined.
 */
#pragma warning disable 1591

namespace Pelrenor.GeoMedia.PCSS
{
    public enum CSComplexPolynomialModelConstants
    {
        cscpmDenmarkJyllandToUTMzone32 = 4,
        cscpmDenmarkSjaellandToUTMzone32 = 5,
        cscpmDenmarkBornholmToUTMzone33 = 6,
        cscpmNZealandAmuriCircToNZMG = 7,
        cscpmNZealandBayOfPlentyCircToNZMG = 8,
        cscpmNZealandBluffCircToNZMG = 9,
        cscpmNZealandBullerCircToNZMG = 10,
        cscpmNZealandCollingwoodCircToNZMG = 11,
        cscpmNZealandGawlerCircToNZMG = 12,
        cscpmNZealandGreyCircToNZMG = 13,
        cscpmNZealandHawkesBayCircToNZMG = 14,
        cscpmNZealandHokitikaCircToNZMG = 15,
        cscpmNZealandJacksonsBayCircToNZMG = 16,
        cscpmNZealandKarameaCircToNZMG = 17,
        cscpmNZealandLindisPeakCircToNZMG = 18,
        cscpmNZealandMarlboroughCircToNZMG = 19,
        cscpmNZealandMtEdenCircToNZMG = 20,
        cscpmNZealandMtNicholasCircToNZMG = 21,
        cscpmNZealandMtPleasantCircToNZMG = 22,
        cscpmNZealandMtYorkCircToNZMG = 23,
        cscpmNZealandNelsonCircToNZMG = 24,
        cscpmNZealandNorthIslandToNZMG = 25,
        cscpmNZealandNorthTaieriCircToNZMG = 26,
        cscpmNZealandObservationPtCircToNZMG = 27,
        cscpmNZealandOkaritoCircToNZMG = 28,
        cscpmNZealandPovertyBayCircToNZMG = 29,
        cscpmNZealandSouthIslandToNZMG = 30,
        cscpmNZealandTaranakiCircToNZMG = 31,
        cscpmNZealandTimaruCircToNZMG = 32,
        cscpmNZealandTuhirangiCircToNZMG = 33,
        cscpmNZealandWairarapaCircToNZMG = 34,
        cscpmNZealandWanganuiCircToNZMG = 35,
        cscpmNZealandWellingtonCircToNZMG = 36,
        /// <summary>
        /// TypeLibVar flag 64 is FHidden: cscpmSwedenRT38ToUTMzone32 and the Swedish name below
        /// both equal 1, and only the hidden one is kept out of type library browsers.
        /// </summary>
        [global::System.Runtime.InteropServices.TypeLibVar((short)64)]
        cscpmSwedenRT38ToUTMzone32 = 1,
        cscpmSwedishRT38ToUTMzone32 = 1,
        [global::System.Runtime.InteropServices.TypeLibVar((short)64)]
        cscpmSwedenRT38ToUTMzone33 = 2,
        cscpmSwedishRT38ToUTMzone33 = 2,
        [global::System.Runtime.InteropServices.TypeLibVar((short)64)]
        cscpmSwedenRT38ToUTMzone34 = 3,
        cscpmSwedishRT38ToUTMzone34 = 3,
        /// <summary>
        /// Listed last but equal to 0, so it is also the value of a default-initialised field of
        /// this enum type.
        /// </summary>
        cscpmUndefined = 0
    }
}
