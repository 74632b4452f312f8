/*
 * Numbers the geodetic datums used by the coordinate system COM library. Most members take
 * implicit values, each one more than the member above, and every explicit assignment restarts the
 * count. The number of a member therefore depends on its position: inserting or moving a line
 * silently renumbers everything after it up to the next explicit value, and can break an alias.
 * Explicit values leave unused gaps, for example 98, 99 and 101. Several datums have alias names
 * sharing one value; names marked with TypeLibVar flag 64 (FHidden) are hidden from type library
 * browsers, and all aliases of one value compare equal.
 */
#pragma warning disable 1591

namespace Pelrenor.GeoMedia.PCSS
{
    [global::System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Naming", "CA1707:IdentifiersShouldNotContainUnderscores", Justification = "Used for GeoMedia interoperability.")]
    public enum CSGeodeticDatumConstants
    {
        /// <summary>
        /// Counting starts below zero: csgdNamed is -2, so csgdUndefined is -1 and csgdUserDefined
        /// is 0. A default-initialised field therefore means user-defined, not undefined.
        /// </summary>
        csgdNamed = -2,
        csgdUndefined,
        csgdUserDefined,
        /// <summary>
        /// csgdAFG is 1, and the implicit run continues one by one from here.
        /// </summary>
        csgdAFG,
        csgdAustralian1966,
        csgdAustralian1984,
        csgdEuropean1950,
        csgdEuropean1979,
        csgdGeodDatum1949,
        csgdIndian,
        csgdIreland1965,
        csgdNAD27,
        csgdNAD83,
        csgdOrdnanceSurveyGreatBritain,
        csgdPulkovo1942,
        csgdQornoq,
        csgdTokyo,
        csgdWGS66,
        csgdWGS72,
        csgdWGS84,
        csgdSAD1956,
        csgdSAD1969,
        csgdIndonesian1974,
        csgdWGS60,
        csgdTananObservatory1925,
        csgdKertau1948,
        csgdPotsdam,
        csgdUSStandard,
        csgdMGICS,
        csgdGeocDatumOfAustralia94,
        csgdAgadez,
        csgdAmersfoort,
        csgdAncienneTriangFrancaise,
        csgdAratu,
        csgdAvgTerrestrialSystem1977,
        csgdBarbados,
        csgdBatavia,
        csgdBeduaram,
        csgdBeijing1954,
        csgdBern1898,
        csgdBern1938,
        csgdCamacupa,
        csgdConakry1905,
        csgdCotedIvoire,
        csgdDatum73,
        csgdDealulPiscului1933,
        csgdDealulPiscului1970,
        csgdDeirezZor,
        csgdDeutscheHauptdreiecksnetz,
        csgdDouala,
        csgdEuropean1987,
        csgdETRS89,
        csgdFahud,
        csgdGaroua,
        csgdGreek,
        csgdGreekGRS1987,
        csgdGuyaneFrancaise,
        csgdHitoXVIII1963,
        csgdHungarianDatum1972,
        csgdJamaica1875,
        csgdJamaica1969,
        /// <summary>
        /// Counting from csgdAFG at 1, csgdKalianpur lands on 59, which is why the explicit
        /// csgdKalianpur1880 = 59 below shares its value. That assignment also restarts the run, so
        /// csgdKKJ is 60.
        /// </summary>
        [global::System.Runtime.InteropServices.TypeLibVar((short)64)]
        csgdKalianpur,
        csgdKalianpur1880 = 59,
        csgdKKJ,
        csgdKuwaitOilCompany,
        csgdKuwaitUtility,
        csgdLaCanoa,
        csgdLake,
        csgdLisbon,
        csgdLomaQuintana,
        csgdLome,
        csgdMakassar,
        csgdMalongo1987,
        csgdManoca,
        csgdMhast,
        csgdMilitarGeogInstitut,
        csgdMonteMario,
        csgdNationalGeodeticNetwork,
        csgdNGO1948,
        csgdNorddeGuerre,
        csgdNouvelleTriangFrancaise,
        csgdNSWC9Z2,
        csgdOSSN1980,
        csgdOSGB1970SN,
        csgdPadang1884,
        csgdPalestine1923,
        csgdPulkovo1995,
        csgdQatar1948,
        csgdReseauNationalBelge1950,
        csgdReseauNationalBelge1972,
        csgdSegora,
        csgdSerindung,
        /// <summary>
        /// csgdStockholm1938 falls on 89 implicitly, matching csgdSwedishRT38 = 89; csgdSudan then
        /// follows at 90 and the run ends with csgdYoff at 97.
        /// </summary>
        [global::System.Runtime.InteropServices.TypeLibVar((short)64)]
        csgdStockholm1938,
        csgdSwedishRT38 = 89,
        csgdSudan,
        csgdTM65,
        csgdTM75,
        csgdTrinidad1903,
        csgdTrucialCoast1948,
        csgdVoirol1875EPSG,
        csgdWGS72TransitBE,
        csgdYoff,
        /// <summary>
        /// Explicit 100 skips 98 and 99, and the next line jumps to 102, leaving 101 unused.
        /// </summary>
        csgdAdindan = 100,
        csgdAinelAbd1970 = 102,
        csgdAmericanSamoaDatum1962,
        csgdAnna1Astro1965,
        csgdAntiguaIslandAstro1943,
        /// <summary>
        /// csgdArc1950 is 106 implicitly, since csgdAntiguaIslandAstro1943 is 105, which equals the
        /// explicit 106 on its two aliases.
        /// </summary>
        [global::System.Runtime.InteropServices.TypeLibVar((short)64)]
        csgdArc1950,
        [global::System.Runtime.InteropServices.TypeLibVar((short)64)]
        csgdArc1950NIMA = 106,
        csgdArc1950NGA = 106,
        csgdArc1960,
        csgdAscensionIsland1958,
        csgdAstroBeaconE1945,
        csgdAstroDOS71s4,
        csgdAstroTernIsland1961,
        csgdAstronomicalStation1952,
        csgdAyabelleLighthouse = 115,
        csgdBellevueIGN,
        csgdBermuda1957,
        csgdBissau,
        csgdBogotaObservatory,
        csgdBukitRimpah,
        csgdCampAreaAstro,
        csgdCampoInchauspe,
        csgdCantonAstro1966,
        [global::System.Runtime.InteropServices.TypeLibVar((short)64)]
        csgdCape,
        [global::System.Runtime.InteropServices.TypeLibVar((short)64)]
        csgdCapeNIMA = 124,
        csgdCapeNGA = 124,
        csgdCapeCanaveral,
        /// <summary>
        /// csgdCarthage and its two aliases are all written as 126, the value the count would have
        /// reached after csgdCapeCanaveral at 125.
        /// </summary>
        [global::System.Runtime.InteropServices.TypeLibVar((short)64)]
        csgdCarthage = 126,
        [global::System.Runtime.InteropServices.TypeLibVar((short)64)]
        csgdCarthageNIMA = 126,
        csgdCarthageNGA = 126,
        csgdChathamIslandAstro1971,
        csgdChuaAstro,
        csgdCorregoAlegre,
        csgdDabola,
        csgdDeceptionIslandAntarctica,
        csgdDjakartaBatavia,
        csgdDOS1968,
        csgdEasterIsland1967,
        csgdFortThomas1955 = 137,
        csgdGan1970,
        csgdGraciosaBaseSW1948 = 140,
        csgdGuam1963,
        csgdGunungSegara,
        csgdGUX1Astro,
        csgdHeratNorth,
        csgdHjorsey1955,
        csgdHongKong1963,
        csgdHuTzuShan,
        csgdIndian1954 = 149,
        csgdIndian1960,
        csgdIndian1975,
        csgdISTS061Astro1968 = 154,
        csgdISTS073Astro1969,
        csgdJohnstonIsland1961,
        csgdKandawala,
        /// <summary>
        /// Kerguelen is given 158 explicitly, the same number it would get implicitly after
        /// csgdKandawala at 157; the next line then skips 159.
        /// </summary>
        csgdKerguelenIsland1949 = 158,
        csgdKusaieAstro1951 = 160,
        csgdLC5Astro1961,
        csgdLeigon,
        csgdLiberia1964,
        csgdLuzon,
        [global::System.Runtime.InteropServices.TypeLibVar((short)64)]
        csgdMPoraloko,
        [global::System.Runtime.InteropServices.TypeLibVar((short)64)]
        csgdMPoralokoNIMA = 165,
        csgdMPoralokoNGA = 165,
        csgdMahe1971,
        csgdMassawa,
        [global::System.Runtime.InteropServices.TypeLibVar((short)64)]
        csgdMerchich,
        [global::System.Runtime.InteropServices.TypeLibVar((short)64)]
        csgdMerchichNIMA = 168,
        csgdMerchichNGA = 168,
        csgdMidwayAstro1961,
        csgdMinna,
        csgdMontserratIslandAstro1958,
        csgdNahrwan,
        csgdNaparimaBWI,
        [global::System.Runtime.InteropServices.TypeLibVar((short)64)]
        csgdNorthSaharaGeodeticSystem1959 = 176,
        [global::System.Runtime.InteropServices.TypeLibVar((short)64)]
        csgdNorthSahara1959NIMA = 176,
        csgdNorthSahara1959NGA = 176,
        csgdObservatorioMeteorologico1939,
        csgdOldEgyptian1907,
        csgdOldHawaiian,
        csgdOman,
        csgdPicodelasNieves = 182,
        csgdPitcairnAstro1967,
        csgdPoint58,
        [global::System.Runtime.InteropServices.TypeLibVar((short)64)]
        csgdPointeNoire1948 = 185,
        [global::System.Runtime.InteropServices.TypeLibVar((short)64)]
        csgdPointeNoire1948NIMA = 185,
        csgdPointeNoire1948NGA = 185,
        csgdPortoSanto1936,
        csgdProvisionalSouthChilean1963 = 188,
        csgdPuertoRico,
        csgdQatarNational = 191,
        csgdReunion = 193,
        csgdRome1940,
        csgdS42Pulkovo1942,
        csgdSJTSK,
        csgdSantoDOS1965,
        csgdSaoBraz,
        csgdSapperHill1943,
        csgdSchwarzeck,
        csgdSelvagemGrande1938,
        csgdSouthAsia = 203,
        csgdTimbalai1948 = 205,
        csgdTristanAstro1968 = 207,
        csgdVitiLevu1916,
        [global::System.Runtime.InteropServices.TypeLibVar((short)64)]
        csgdVoirol1960,
        [global::System.Runtime.InteropServices.TypeLibVar((short)64)]
        csgdVoirol1960NIMA = 209,
        csgdVoirol1960NGA = 209,
        csgdWakeIslandAstro1952,
        csgdWakeEniwetok1960,
        csgdYacare = 214,
        csgdZanderij,
        /// <summary>
        /// Jumps to 301 after csgdZanderij at 215, opening a second numbered block.
        /// </summary>
        csgdIndianIndiaAndNepal = 301,
        csgdIndianPakistan,
        csgdCoordSys1937Estonia,
        csgdSierraLeone1960,
        csgdHermannskogel,
        /// <summary>
        /// csgdRiketskoordinatsystem1990 reaches 306 after csgdHermannskogel at 305, matching the
        /// explicit csgdSwedishRT90 = 306.
        /// </summary>
        [global::System.Runtime.InteropServices.TypeLibVar((short)64)]
        csgdRiketskoordinatsystem1990,
        csgdSwedishRT90 = 306,
        csgdSamboja,
        csgdLithuania1994ETRS89,
        csgdNAD83HARN,
        csgdArc1950EPSG,
        csgdCapeEPSG,
        csgdCarthageEPSG,
        csgdMPoralokoEPSG,
        csgdMerchichEPSG,
        csgdNorthSahara1959EPSG,
        csgdPointeNoire1948EPSG,
        /// <summary>
        /// Counting on from 306, csgdVoirol1960EPSG is 317 and csgdVoirol1874NIMA is 318, the value
        /// also given to csgdVoirol1874NGA.
        /// </summary>
        [global::System.Runtime.InteropServices.TypeLibVar((short)64)]
        csgdVoirol1960EPSG,
        [global::System.Runtime.InteropServices.TypeLibVar((short)64)]
        csgdVoirol1874NIMA,
        csgdVoirol1874NGA = 318,
        csgdReseauGeodFrancais1993,
        csgdHartebeesthoek94,
        csgdCH1903,
        csgdCH1903Plus,
        csgdCHTRF95,
        csgdJapanGeodDatum2000,
        csgdNZGeodDatum2000,
        csgdKoreanDatum1995,
        csgdHongKong1980,
        csgdTWD67,
        csgdTWD97,
        csgdKalianpur1937,
        csgdKalianpur1962,
        csgdKalianpur1975,
        csgdHungarianStereo1863,
        csgdHungarianFasching1909,
        csgdIRENET95,
        csgdEUREFFIN,
        /// <summary>
        /// Last member; the run from csgdVoirol1874NGA at 318 brings csgdITRF2000 to 337.
        /// </summary>
        csgdITRF2000
    }
}
