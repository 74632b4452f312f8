/*
 * Declares the option enumerations and sequentially laid-out structs of a COM type library for
 * coordinate systems, covering longitude normalization, datum regression models, point and unit
 * kinds, projection algorithms, quadrants and vertical datums. The three structs nest: CSSedge
 * embeds a CSStransDesc, whose point-type fields are CSPointConstants. Their field order and
 * packing fix the memory layout used across the interop boundary. Several enums give one value two
 * names or skip numbers, so integers cast to these types may match two names or none.
 */
namespace Pelrenor.GeoMedia.PCSS {
    /// <summary>
    /// Values run 0 to 6 without gaps, and cslnNoLongitudeNormalization is 6, not 0, so a
    /// default-initialized field of this type holds cslnZeroTo360LeftInclude.
    /// </summary>
    public enum CSLongitudeNormalizationConstants {
        cslnZeroTo360LeftInclude = 0,
        cslnZeroTo360BothInclude = 1,
        cslnMinus180ToPlus180LeftInclude = 2,
        cslnMinus180ToPlus180BothInclude = 3,
        cslnMinus360To0RightInclude = 4,
        cslnMinus360To0BothInclude = 5,
        cslnNoLongitudeNormalization = 6
    }
    
    /// <summary>
    /// Members are not declared in numeric order: 39 and 40 come before 8, and numbering resumes at
    /// 41 after 38. Every value from 0 to 98 is named exactly once. Enum.GetValues returns the
    /// members sorted by value, not in this declaration order.
    /// </summary>
    public enum CSMultipleRegressionModelConstants {
        csmrmUndefined = 0,
        csmrmNorthAmericanDatum1927lower48 = 1,
        csmrmNorthAmericanDatum1927Alaska = 2,
        csmrmNorthAmericanDatum1927Canada = 3,
        csmrmProvisionalSouthAmericanDatum = 4,
        csmrmSouthAmericanDatum1969 = 5,
        csmrmAustralianGeodeticDatum1966 = 6,
        csmrmAustralianGeodeticDatum1984 = 7,
        csmrmEuropean1950UKIreland = 39,
        csmrmEuropean1950UnitedKingdomOnly = 40,
        csmrmEuropeanDatum1950Western = 8,
        csmrmAdindanDatumEthiopiaSudan = 9,
        csmrmArcDatum1950SouthCentralAfrica = 10,
        csmrmArcDatum1960KenyaTanzania = 11,
        csmrmBellevueDatumEfateErromangaIs = 12,
        csmrmBermudaDatum1957 = 13,
        csmrmBogotaObservatoryDatumColombia = 14,
        csmrmCampoInchauspeDatumArgentina = 15,
        csmrmCantonAstroDatum1966PhoenixIs = 16,
        csmrmCapeDatumSouthAfrica = 17,
        csmrmCapeCanaveralDatumFloridaBahamas = 18,
        csmrmCarthageDatumTunisia = 19,
        csmrmChathamDatum1971ChathamIs = 20,
        csmrmChuaAstroDatumParaguay = 21,
        csmrmCorregoAlegreDatumBrazil = 22,
        csmrmDjakartaDatumSumatra = 23,
        csmrmEuropean1950Cyprus = 24,
        csmrmEuropean1950Egypt = 25,
        csmrmEuropean1950Iran = 26,
        csmrmGeodeticDatum1949NewZealand = 27,
        csmrmGuamDatum1963 = 28,
        csmrmHjorseyDatum1955Iceland = 29,
        csmrmIndianDatumThailandVietnam = 30,
        csmrmIrelandDatum1965 = 31,
        csmrmKandawalaDatumSriLanka = 32,
        csmrmKertauDatum1948WestMalaysiaSing = 33,
        csmrmLiberiaDatum1964 = 34,
        csmrmLuzonDatumPhilippines = 35,
        csmrmMerchichDatumMorocco = 36,
        csmrmMinnaDatumNigeria = 37,
        csmrmNahrwanDatumMasirahUnitedArabEm = 38,
        csmrmNorthAmericanDatum1927Caribbean = 41,
        csmrmNorthAmericanDatum1927MexCAm = 42,
        csmrmOldEgyptianDatum = 43,
        csmrmOldHawaiianDatum = 44,
        csmrmOmanDatum = 45,
        csmrmOrdnanceSurveyOfGreatBritain1936 = 46,
        csmrmTokyoDatum = 47,
        csmrmPuertoRicoDatumWithVirginIs = 48,
        csmrmQatarNationalDatum = 49,
        csmrmSouthwestBaseDatumAzores = 50,
        csmrmTimbalaiDatum1948Brunei = 51,
        csmrmWakeEniwetokDatum1960KwajaleinIs = 52,
        csmrmZanderijDatumSuriname = 53,
        csmrmAdindanDatumMali = 54,
        csmrmAdindanDatumSenegal = 55,
        csmrmAfgooyeDatumSomalia = 56,
        csmrmAinElAbd1970Bahrain = 57,
        csmrmAnna1Astro1965CocosIslands = 58,
        csmrmAscensionIsland1958 = 59,
        csmrmAstroBeaconEIwoJimaIsland = 60,
        csmrmAstroB4SorolAtollTernIsland = 61,
        csmrmAstroDos71_4StHelenaIsland = 62,
        csmrmAstronomicStation1952MarcusIsland = 63,
        csmrmDOS1968GizoIsland = 64,
        csmrmEasterIsland1967 = 65,
        csmrmEuropeanDatum1950Sardinia = 66,
        csmrmEuropeanDatum1950Sicily = 67,
        csmrmGandajikaBaseRepublicOfMaldives = 68,
        csmrmGUX1AstroGuadalcanal = 69,
        csmrmHongKong1963 = 70,
        csmrmIndianDatumBangladeshIndiaNepal = 71,
        csmrmISTS073Astro1969DiegoGarcia = 72,
        csmrmJohnstonIsland1961 = 73,
        csmrmKerguelenIsland = 74,
        csmrmLC5AstroCaymanBrac = 75,
        csmrmLuzonMindanaoIsland = 76,
        csmrmMahe1971MaheIsland = 77,
        csmrmMarcoAstroSalvageIslands = 78,
        csmrmMassawaEritreaEthiopia = 79,
        csmrmMidwayAstro1961MidwayIsland = 80,
        csmrmNahrwanSaudiaArabia = 81,
        csmrmNaparimaBWITrinidadAndTobago = 82,
        csmrmNorthAmerican1927Greenland = 83,
        csmrmObservatorio1966CorvoFloresIslands = 84,
        csmrmPicoDeLasNievesCanaryIslands = 85,
        csmrmPitcairnAstro1967PitcairnIsland = 86,
        csmrmProvisionalSouthChilean1963 = 87,
        csmrmQornoqSouthGreenland = 88,
        csmrmReunionMascareneIslands = 89,
        csmrmRome1940SardiniaIsland = 90,
        csmrmSantoDOSEspiritoSantoIsland = 91,
        csmrmSaoBrazSaoMiguelSantaMariaIs = 92,
        csmrmSapperHill1943EastFalklandIsland = 93,
        csmrmSchwarzeckNamibia = 94,
        csmrmSouthAsiaSingapore = 95,
        csmrmSoutheastBasePortoSantoMadeiraIs = 96,
        csmrmTristanAstro1968TristanDaCunha = 97,
        csmrmVitiLevu1916VitiLevuFiji = 98
    }
    
    /// <summary>
    /// The TypeLibType flag only changes how the type is described in type library metadata; the
    /// enum values and their C# behaviour are unchanged.
    /// </summary>
    [System.Runtime.InteropServices.TypeLibTypeAttribute(16)]
    public enum CSNegativeSuppressionHeightConstants {
        /// <summary>
        /// csnsPreserveHeightMinus is 0, so an unset field of this type selects it.
        /// </summary>
        csnsPreserveHeightMinus = 0,
        csnsDropHeightMinus = 1
    }
    
    [System.Runtime.InteropServices.TypeLibTypeAttribute(16)]
    public enum CSNegativeSuppressionLongitudeConstants {
        /// <summary>
        /// This enum is a separate type from the height enum despite the shared csns prefix, so
        /// passing a value of one where the other is expected needs an explicit cast.
        /// </summary>
        csnsPreserveLongitudeMinus = 0,
        csnsDropLongitudeMinus = 1
    }
    
    /// <summary>
    /// The first twelve values form four groups of three consecutive names ending in U, O and G,
    /// with cspUOR alone at 12. For example, value 7 gives group 7 / 3 = 2 (PAP) and suffix 7 % 3 =
    /// 1 (O), which is cspPAPO.
    /// </summary>
    public enum CSPointConstants {
        cspENU = 0,
        cspENO = 1,
        cspENG = 2,
        cspLLU = 3,
        cspLLO = 4,
        cspLLG = 5,
        cspPAPU = 6,
        cspPAPO = 7,
        cspPAPG = 8,
        cspXYZU = 9,
        cspXYZO = 10,
        cspXYZG = 11,
        cspUOR = 12
    }
    
    /// <summary>
    /// These numbers do not line up with CSSReferenceSpaceConstants: cspsPaper is 3 while
    /// gmcssPaper is 2. Casting between the two keeps the number, not the meaning.
    /// </summary>
    public enum CSPointStringConstants {
        cspsGeographic = 0,
        cspsProjectionPoint = 1,
        cspsGeocentric = 2,
        cspsPaper = 3,
        cspsLocalSpaceRectangular = 4
    }
    
    /// <summary>
    /// Six values carry two names (5, 8, 40, 43, 53, 55), and 7, 16, 17, 18, 34 and 54 have no name
    /// at all, so Enum.IsDefined is false for them.
    /// </summary>
    public enum CSProjectionAlgorithmConstants {
        cspaUndefined = 0,
        cspaMercator = 1,
        cspaLambert = 2,
        cspaNorthPolar = 3,
        cspaSouthPolar = 4,
        /// <summary>
        /// When two names share a value, Enum.GetName or ToString on 5 may return either name. A
        /// switch also cannot list both names as separate case labels. The first name of each pair
        /// carries the TypeLibVar metadata flag.
        /// </summary>
        [System.Runtime.InteropServices.TypeLibVarAttribute(64)]
        cspaLinearElastic = 5,
        cspaSimpleCylindrical = 5,
        cspaTransverseMercator = 6,
        /// <summary>
        /// cspaUniveralTransverseMercator and cspaUniversalTransverseMercator both equal 8, so
        /// either name matches the same stored value.
        /// </summary>
        [System.Runtime.InteropServices.TypeLibVarAttribute(64)]
        cspaUniveralTransverseMercator = 8,
        cspaUniversalTransverseMercator = 8,
        cspaIndonesianPoly = 9,
        cspaSPCS27 = 10,
        cspaPolyconic = 11,
        cspaAlbers = 12,
        cspaObliqueMercator = 13,
        cspaNewZealand = 14,
        cspaVanDerGrinten = 15,
        cspaAzimuthalEquidistant = 19,
        cspaOrthographic = 20,
        cspaSPCS83 = 21,
        cspaStereographic = 22,
        cspaGnomonic = 23,
        cspaRobinson = 24,
        cspaCassini = 25,
        cspaSinusoidal = 26,
        cspaLambertAzimuthalEqArea = 27,
        cspaMillerCyl = 28,
        cspaBonne = 29,
        cspaBritNGrid = 30,
        cspaMollweide = 31,
        cspaLocalSpaceRect = 32,
        cspaUniversalPolarStereo = 33,
        cspaRectifiedSkewOrthomorphic = 35,
        cspaIMWModPolycon = 36,
        cspaObliqueLambert = 37,
        cspaChamberlinTrimetric = 38,
        cspaCylEquirect = 39,
        [System.Runtime.InteropServices.TypeLibVarAttribute(64)]
        cspaGeneralPespective = 40,
        cspaGeneralPerspective = 40,
        cspaConic = 41,
        cspaStereo3Step = 42,
        /// <summary>
        /// cspaGaussKruger and cspaGaussKruger3Deg are both 43.
        /// </summary>
        [System.Runtime.InteropServices.TypeLibVarAttribute(64)]
        cspaGaussKruger = 43,
        cspaGaussKruger3Deg = 43,
        cspaBIPOCC = 44,
        cspaLaborde = 45,
        cspaEckertIV = 46,
        cspaSpaceObliqueMercator = 47,
        cspaSpaceObliqueMercatorPS = 48,
        cspaKrovak = 49,
        cspaSwitzerlandLV03 = 50,
        cspaSwitzerlandLV95 = 51,
        cspaGaussConformalSA = 52,
        /// <summary>
        /// cspaGaussKrugerEC and cspaGaussKruger6Deg are both 53. A value read back as 53 cannot
        /// tell which name was written.
        /// </summary>
        [System.Runtime.InteropServices.TypeLibVarAttribute(64)]
        cspaGaussKrugerEC = 53,
        cspaGaussKruger6Deg = 53,
        /// <summary>
        /// cspaTokyoStatePlaneCS and cspaJapanPlaneRectangularTokyo share 55, and 54 is skipped
        /// before it.
        /// </summary>
        [System.Runtime.InteropServices.TypeLibVarAttribute(64)]
        cspaTokyoStatePlaneCS = 55,
        cspaJapanPlaneRectangularTokyo = 55,
        cspaNewBrunswickStereoATS77 = 56,
        cspaNewBrunswickStereoNAD83 = 57
    }

    /// <summary>
    /// Eight values, 0 to 7, each name an ordered pair of directions; the default of 0 is
    /// cspqXYPositiveEastNorth.
    /// </summary>
    public enum CSProjectionQuadrantConstants {
        cspqXYPositiveEastNorth = 0,
        cspqXYPositiveEastSouth = 1,
        cspqXYPositiveSouthWest = 2,
        cspqXYPositiveSouthEast = 3,
        cspqXYPositiveWestNorth = 4,
        cspqXYPositiveWestSouth = 5,
        cspqXYPositiveNorthEast = 6,
        cspqXYPositiveNorthWest = 7
    }
    
    public enum CSSReferenceSpaceConstants {
        gmcssGeographic = 0,
        gmcssProjection = 1,
        gmcssPaper = 2
    }
    
    /// <summary>
    /// With Pack=8, TransDesc occupies bytes 0 to 15 and Cost starts at offset 16, already
    /// 8-aligned, so there is no padding and the total size is 24 bytes. Reordering the fields
    /// changes these offsets.
    /// </summary>
    [System.Runtime.InteropServices.StructLayout(System.Runtime.InteropServices.LayoutKind.Sequential, Pack=8)]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(16)]
    public struct CSSedge {
        public CSStransDesc TransDesc;
        public double Cost;
    }
    
    /// <summary>
    /// The three doubles lie at offsets 0, 8 and 16 for a size of 24 bytes, and Pack=8 adds no
    /// padding.
    /// </summary>
    [System.Runtime.InteropServices.StructLayout(System.Runtime.InteropServices.LayoutKind.Sequential, Pack=8)]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(16)]
    public struct CSSpoint {
        public double X;
        public double Y;
        public double Z;
    }
    
    /// <summary>
    /// Enum fields marshal as their underlying int, so the four fields are 4 bytes each at offsets
    /// 0, 4, 8 and 12, giving 16 bytes. Pack=4 adds no padding because every field is 4 bytes.
    /// </summary>
    [System.Runtime.InteropServices.StructLayout(System.Runtime.InteropServices.LayoutKind.Sequential, Pack=4)]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(16)]
    public struct CSStransDesc {
        public CSPointConstants InputPointType;
        public int InputSpaceID;
        public CSPointConstants OutputPointType;
        public int OutputSpaceID;
    }
    
    /// <summary>
    /// cstdForward is 0, so an unset direction field reads as forward.
    /// </summary>
    public enum CSTransDirectionConstants {
        cstdForward = 0,
        cstdInverse = 1,
        cstdIgnored = 2
    }
    
    /// <summary>
    /// Values run 0 to 3 without gaps.
    /// </summary>
    public enum CSTransformLinkConstants {
        cstlCoordinateSystem = 0,
        cstlReferenceSpaceMgr = 1,
        cstlDatumTransformation = 2,
        cstlLeastSquares = 3
    }
    
    /// <summary>
    /// Values run 0 to 16 without gaps. Each entry from csuHeight onward has a matching
    /// CSValueStringConstants entry exactly 5 higher.
    /// </summary>
    [System.Runtime.InteropServices.TypeLibTypeAttribute(16)]
    public enum CSUnitConstants {
        csuProjectionCoordinate = 0,
        csuGeographicCoordinate = 1,
        csuGeocentricCoordinate = 2,
        csuPaperCoordinate = 3,
        csuHeight = 4,
        csuPaperHeight = 5,
        csuZHeight = 6,
        csuDistance = 7,
        csuPaperDistance = 8,
        csuAngle = 9,
        csuAzimuth = 10,
        csuArea = 11,
        csuPaperArea = 12,
        csuVolume = 13,
        csuPaperVolume = 14,
        csuTime = 15,
        csuBearing = 16
    }
    
    /// <summary>
    /// The four coordinate kinds of CSUnitConstants (0 to 3) are split here into nine per-axis
    /// entries (0 to 8). That shifts every later entry by 5: csuHeight is 4 but csvsHeight is 9,
    /// and csuBearing is 16 but csvsBearing is 21.
    /// </summary>
    public enum CSValueStringConstants {
        csvsProjectionXCoordinate = 0,
        csvsProjectionYCoordinate = 1,
        csvsLongitude = 2,
        csvsLatitude = 3,
        csvsGeocentricXCoordinate = 4,
        csvsGeocentricYCoordinate = 5,
        csvsGeocentricZCoordinate = 6,
        csvsPaperXCoordinate = 7,
        csvsPaperYCoordinate = 8,
        csvsHeight = 9,
        csvsPaperHeight = 10,
        csvsZHeight = 11,
        csvsDistance = 12,
        csvsPaperDistance = 13,
        csvsAngle = 14,
        csvsAzimuth = 15,
        csvsArea = 16,
        csvsPaperArea = 17,
        csvsVolume = 18,
        csvsPaperVolume = 19,
        csvsTime = 20,
        csvsBearing = 21
    }
    
    /// <summary>
    /// Numbering runs 0 to 14, then jumps to 100 to 103. A range check such as value &lt;= 14 would
    /// reject csvdGeoid through csvdNGSGravimetric.
    /// </summary>
    public enum CSVerticalDatumConstants {
        csvdUserDefined = 0,
        csvdNGVD29 = 1,
        csvdNAVD88 = 2,
        csvdAHD71 = 3,
        csvdIGLD55 = 4,
        csvdONTGL = 5,
        csvdTsingtao = 6,
        csvdUELN55 = 7,
        csvdUELN73 = 8,
        csvdUELN7381 = 9,
        csvdCVR28 = 10,
        csvdUELN9598 = 11,
        csvdIGLD85 = 12,
        /// <summary>
        /// The TypeLibVar flag on csvdNAD83 changes only metadata, so its value 13 stays distinct
        /// and usable.
        /// </summary>
        [System.Runtime.InteropServices.TypeLibVarAttribute(64)]
        csvdNAD83 = 13,
        csvdUnspecified = 14,
        /// <summary>
        /// csvdGeoid starts the second block at 100, and no names fill 15 to 99.
        /// </summary>
        [System.Runtime.InteropServices.TypeLibVarAttribute(64)]
        csvdGeoid = 100,
        csvdEllipsoid = 101,
        csvdEGM = 102,
        csvdNGSGravimetric = 103
    }
}
