/*
 * Holds a fixed table of named short codes, one per geodetic datum choice, for code that reads or
 * writes a datum setting as a number. The class is abstract and declares only public constants, so
 * callers never create it and refer to values as GCSGeodeticDatumConstants.gdbgdWGS84 and the
 * like. The values do not form one unbroken sequence: a negative code and zero come first, then a
 * run from 1 to 97, a block with gaps from 100 to 215, and a run from 301 to 337. Several names
 * share one value, so a number maps back to a name only up to those aliases. Every member carries
 * the same interop attribute.
 */
namespace Pelrenor.GeoMedia.PDBPipe
{
    using System.Runtime.InteropServices;
    
    
    /// <summary>
    /// TypeLibType takes its flags as a raw short, and 16 is TypeLibTypeFlags.FHidden, which marks
    /// the type as hidden in a type library view. The attribute is metadata only and changes
    /// nothing about how C# code reads the constants. The class is abstract and has no instance
    /// members, so it serves only as a container for the values.
    /// </summary>
    [TypeLibType(((short)(16)))]
    public abstract class GCSGeodeticDatumConstants
    {
        /// <summary>
        /// Each member's TypeLibVar(64) is TypeLibVarFlags.FHidden, given as a plain short. This is
        /// the only negative code, and no name uses -1. These are C# const fields, so each value is
        /// copied into the calling assembly when that assembly is compiled. Changing a number here
        /// leaves already-built callers on the old number until they are rebuilt.
        /// </summary>
        [TypeLibVar(((short)(64)))]
        public const short gdbgdNamed = -2;
        
        /// <summary>
        /// Zero is the default value of a short, so a short field or array element that was never
        /// assigned compares equal to this code. Code that stores a datum code cannot tell an unset
        /// value from an explicit choice of this name by the number alone.
        /// </summary>
        [TypeLibVar(((short)(64)))]
        public const short gdbgdUserDefined = 0;
        
        /// <summary>
        /// From here the codes rise by exactly one per entry up to gdbgdYoff at 97. Two aliases
        /// repeat a value without taking a new one. For example, gdbgdNAD27 is 9 and gdbgdNAD83 is
        /// 10. A range check such as code &gt;= 1 &amp;&amp; code &lt;= 97 therefore hits a
        /// declared name for every value in it.
        /// </summary>
        [TypeLibVar(((short)(64)))]
        public const short gdbgdAFG = 1;
        
        [TypeLibVar(((short)(64)))]
        public const short gdbgdAustralian1966 = 2;
        
        [TypeLibVar(((short)(64)))]
        public const short gdbgdAustralian1984 = 3;
        
        [TypeLibVar(((short)(64)))]
        public const short gdbgdEuropean1950 = 4;
        
        [TypeLibVar(((short)(64)))]
        public const short gdbgdEuropean1979 = 5;
        
        [TypeLibVar(((short)(64)))]
        public const short gdbgdGeodDatum1949 = 6;
        
        [TypeLibVar(((short)(64)))]
        public const short gdbgdIndian = 7;
        
        [TypeLibVar(((short)(64)))]
        public const short gdbgdIreland1965 = 8;
        
        [TypeLibVar(((short)(64)))]
        public const short gdbgdNAD27 = 9;
        
        [TypeLibVar(((short)(64)))]
        public const short gdbgdNAD83 = 10;
        
        [TypeLibVar(((short)(64)))]
        public const short gdbgdOrdnanceSurveyGreatBritain = 11;
        
        [TypeLibVar(((short)(64)))]
        public const short gdbgdPulkovo1942 = 12;
        
        [TypeLibVar(((short)(64)))]
        public const short gdbgdQornoq = 13;
        
        [TypeLibVar(((short)(64)))]
        public const short gdbgdTokyo = 14;
        
        [TypeLibVar(((short)(64)))]
        public const short gdbgdWGS66 = 15;
        
        [TypeLibVar(((short)(64)))]
        public const short gdbgdWGS72 = 16;
        
        /// <summary>
        /// The WGS-named codes are not grouped together: 15, 16 and 17 here, then gdbgdWGS60 at 21
        /// and gdbgdWGS72TransitBE at 96. A range test over 15 to 17 misses two of them.
        /// </summary>
        [TypeLibVar(((short)(64)))]
        public const short gdbgdWGS84 = 17;
        
        [TypeLibVar(((short)(64)))]
        public const short gdbgdSAD1956 = 18;
        
        [TypeLibVar(((short)(64)))]
        public const short gdbgdSAD1969 = 19;
        
        [TypeLibVar(((short)(64)))]
        public const short gdbgdIndonesian1974 = 20;
        
        [TypeLibVar(((short)(64)))]
        public const short gdbgdWGS60 = 21;
        
        [TypeLibVar(((short)(64)))]
        public const short gdbgdTananObservatory1925 = 22;
        
        [TypeLibVar(((short)(64)))]
        public const short gdbgdKertau1948 = 23;
        
        [TypeLibVar(((short)(64)))]
        public const short gdbgdPotsdam = 24;
        
        [TypeLibVar(((short)(64)))]
        public const short gdbgdUSStandard = 25;
        
        [TypeLibVar(((short)(64)))]
        public const short gdbgdMGICS = 26;
        
        [TypeLibVar(((short)(64)))]
        public const short gdbgdGeocDatumOfAustralia94 = 27;
        
        [TypeLibVar(((short)(64)))]
        public const short gdbgdAgadez = 28;
        
        [TypeLibVar(((short)(64)))]
        public const short gdbgdAmersfoort = 29;
        
        [TypeLibVar(((short)(64)))]
        public const short gdbgdAncienneTriangFrancaise = 30;
        
        [TypeLibVar(((short)(64)))]
        public const short gdbgdAratu = 31;
        
        [TypeLibVar(((short)(64)))]
        public const short gdbgdAvgTerrestrialSystem1977 = 32;
        
        [TypeLibVar(((short)(64)))]
        public const short gdbgdBarbados = 33;
        
        [TypeLibVar(((short)(64)))]
        public const short gdbgdBatavia = 34;
        
        [TypeLibVar(((short)(64)))]
        public const short gdbgdBeduaram = 35;
        
        [TypeLibVar(((short)(64)))]
        public const short gdbgdBeijing1954 = 36;
        
        [TypeLibVar(((short)(64)))]
        public const short gdbgdBern1898 = 37;
        
        [TypeLibVar(((short)(64)))]
        public const short gdbgdBern1938 = 38;
        
        [TypeLibVar(((short)(64)))]
        public const short gdbgdCamacupa = 39;
        
        [TypeLibVar(((short)(64)))]
        public const short gdbgdConakry1905 = 40;
        
        [TypeLibVar(((short)(64)))]
        public const short gdbgdCotedIvoire = 41;
        
        [TypeLibVar(((short)(64)))]
        public const short gdbgdDatum73 = 42;
        
        [TypeLibVar(((short)(64)))]
        public const short gdbgdDealulPiscului1933 = 43;
        
        [TypeLibVar(((short)(64)))]
        public const short gdbgdDealulPiscului1970 = 44;
        
        [TypeLibVar(((short)(64)))]
        public const short gdbgdDeirezZor = 45;
        
        [TypeLibVar(((short)(64)))]
        public const short gdbgdDeutscheHauptdreiecksnetz = 46;
        
        [TypeLibVar(((short)(64)))]
        public const short gdbgdDouala = 47;
        
        [TypeLibVar(((short)(64)))]
        public const short gdbgdEuropean1987 = 48;
        
        [TypeLibVar(((short)(64)))]
        public const short gdbgdETRS89 = 49;
        
        [TypeLibVar(((short)(64)))]
        public const short gdbgdFahud = 50;
        
        [TypeLibVar(((short)(64)))]
        public const short gdbgdGaroua = 51;
        
        [TypeLibVar(((short)(64)))]
        public const short gdbgdGreek = 52;
        
        [TypeLibVar(((short)(64)))]
        public const short gdbgdGreekGRS1987 = 53;
        
        [TypeLibVar(((short)(64)))]
        public const short gdbgdGuyaneFrancaise = 54;
        
        [TypeLibVar(((short)(64)))]
        public const short gdbgdHitoXVIII1963 = 55;
        
        [TypeLibVar(((short)(64)))]
        public const short gdbgdHungarianDatum1972 = 56;
        
        [TypeLibVar(((short)(64)))]
        public const short gdbgdJamaica1875 = 57;
        
        [TypeLibVar(((short)(64)))]
        public const short gdbgdJamaica1969 = 58;
        
        [TypeLibVar(((short)(64)))]
        public const short gdbgdKalianpur = 59;
        
        /// <summary>
        /// gdbgdKalianpur1880 repeats 59, the value of gdbgdKalianpur above, and the next entry
        /// resumes at 60. Both names are the same number at run time, so a stored 59 cannot show
        /// which name was used. A switch cannot list both as separate case labels, because
        /// duplicate case values do not compile. gdbgdKalianpur1937, 1962 and 1975 further down
        /// have their own codes, 330 to 332.
        /// </summary>
        [TypeLibVar(((short)(64)))]
        public const short gdbgdKalianpur1880 = 59;
        
        [TypeLibVar(((short)(64)))]
        public const short gdbgdKKJ = 60;
        
        [TypeLibVar(((short)(64)))]
        public const short gdbgdKuwaitOilCompany = 61;
        
        [TypeLibVar(((short)(64)))]
        public const short gdbgdKuwaitUtility = 62;
        
        [TypeLibVar(((short)(64)))]
        public const short gdbgdLaCanoa = 63;
        
        [TypeLibVar(((short)(64)))]
        public const short gdbgdLake = 64;
        
        [TypeLibVar(((short)(64)))]
        public const short gdbgdLisbon = 65;
        
        [TypeLibVar(((short)(64)))]
        public const short gdbgdLomaQuintana = 66;
        
        [TypeLibVar(((short)(64)))]
        public const short gdbgdLome = 67;
        
        [TypeLibVar(((short)(64)))]
        public const short gdbgdMakassar = 68;
        
        [TypeLibVar(((short)(64)))]
        public const short gdbgdMalongo1987 = 69;
        
        [TypeLibVar(((short)(64)))]
        public const short gdbgdManoca = 70;
        
        [TypeLibVar(((short)(64)))]
        public const short gdbgdMhast = 71;
        
        [TypeLibVar(((short)(64)))]
        public const short gdbgdMilitarGeogInstitut = 72;
        
        [TypeLibVar(((short)(64)))]
        public const short gdbgdMonteMario = 73;
        
        [TypeLibVar(((short)(64)))]
        public const short gdbgdNationalGeodeticNetwork = 74;
        
        [TypeLibVar(((short)(64)))]
        public const short gdbgdNGO1948 = 75;
        
        [TypeLibVar(((short)(64)))]
        public const short gdbgdNorddeGuerre = 76;
        
        [TypeLibVar(((short)(64)))]
        public const short gdbgdNouvelleTriangFrancaise = 77;
        
        [TypeLibVar(((short)(64)))]
        public const short gdbgdNSWC9Z2 = 78;
        
        [TypeLibVar(((short)(64)))]
        public const short gdbgdOSSN1980 = 79;
        
        [TypeLibVar(((short)(64)))]
        public const short gdbgdOSGB1970SN = 80;
        
        [TypeLibVar(((short)(64)))]
        public const short gdbgdPadang1884 = 81;
        
        [TypeLibVar(((short)(64)))]
        public const short gdbgdPalestine1923 = 82;
        
        [TypeLibVar(((short)(64)))]
        public const short gdbgdPulkovo1995 = 83;
        
        [TypeLibVar(((short)(64)))]
        public const short gdbgdQatar1948 = 84;
        
        [TypeLibVar(((short)(64)))]
        public const short gdbgdReseauNationalBelge1950 = 85;
        
        [TypeLibVar(((short)(64)))]
        public const short gdbgdReseauNationalBelge1972 = 86;
        
        [TypeLibVar(((short)(64)))]
        public const short gdbgdSegora = 87;
        
        [TypeLibVar(((short)(64)))]
        public const short gdbgdSerindung = 88;
        
        [TypeLibVar(((short)(64)))]
        public const short gdbgdStockholm1938 = 89;
        
        /// <summary>
        /// This has the same value, 89, as gdbgdStockholm1938 just above, so the two names are
        /// interchangeable aliases. Reflection over these fields that builds a value-to-name map
        /// must handle the collision, for instance by keeping the first name found. Otherwise
        /// Dictionary.Add keyed by value throws on the second name.
        /// </summary>
        [TypeLibVar(((short)(64)))]
        public const short gdbgdSwedishRT38 = 89;
        
        [TypeLibVar(((short)(64)))]
        public const short gdbgdSudan = 90;
        
        [TypeLibVar(((short)(64)))]
        public const short gdbgdTM65 = 91;
        
        [TypeLibVar(((short)(64)))]
        public const short gdbgdTM75 = 92;
        
        [TypeLibVar(((short)(64)))]
        public const short gdbgdTrinidad1903 = 93;
        
        [TypeLibVar(((short)(64)))]
        public const short gdbgdTrucialCoast1948 = 94;
        
        [TypeLibVar(((short)(64)))]
        public const short gdbgdVoirol1875EPSG = 95;
        
        [TypeLibVar(((short)(64)))]
        public const short gdbgdWGS72TransitBE = 96;
        
        /// <summary>
        /// 97 is the last code of the first run. No name here uses 98 or 99, so a value in that
        /// range falls outside the table.
        /// </summary>
        [TypeLibVar(((short)(64)))]
        public const short gdbgdYoff = 97;
        
        /// <summary>
        /// The second block starts at 100 and, unlike the first run, skips values: 101 has no name,
        /// and later gaps include 113 and 114, 135 and 136, and 139. A range check over this block
        /// alone does not prove a value is defined, so a lookup against the declared names is
        /// needed.
        /// </summary>
        [TypeLibVar(((short)(64)))]
        public const short gdbgdAdindan = 100;
        
        [TypeLibVar(((short)(64)))]
        public const short gdbgdAinelAbd1970 = 102;
        
        [TypeLibVar(((short)(64)))]
        public const short gdbgdAmericanSamoaDatum1962 = 103;
        
        [TypeLibVar(((short)(64)))]
        public const short gdbgdAnna1Astro1965 = 104;
        
        [TypeLibVar(((short)(64)))]
        public const short gdbgdAntiguaIslandAstro1943 = 105;
        
        [TypeLibVar(((short)(64)))]
        public const short gdbgdArc1950NIMA = 106;
        
        /// <summary>
        /// gdbgdArc1950NGA aliases gdbgdArc1950NIMA at 106, and the same NIMA/NGA pairing recurs
        /// below for seven more names. The EPSG-suffixed counterpart, gdbgdArc1950EPSG, is the
        /// separate code 310. A test against 106 will not match a stored 310, and the reverse is
        /// also true.
        /// </summary>
        [TypeLibVar(((short)(64)))]
        public const short gdbgdArc1950NGA = 106;
        
        [TypeLibVar(((short)(64)))]
        public const short gdbgdArc1960 = 107;
        
        [TypeLibVar(((short)(64)))]
        public const short gdbgdAscensionIsland1958 = 108;
        
        [TypeLibVar(((short)(64)))]
        public const short gdbgdAstroBeaconE1945 = 109;
        
        [TypeLibVar(((short)(64)))]
        public const short gdbgdAstroDOS71s4 = 110;
        
        [TypeLibVar(((short)(64)))]
        public const short gdbgdAstroTernIsland1961 = 111;
        
        [TypeLibVar(((short)(64)))]
        public const short gdbgdAstronomicalStation1952 = 112;
        
        /// <summary>
        /// The code jumps from 112 to 115 here, and no name uses 113 or 114.
        /// </summary>
        [TypeLibVar(((short)(64)))]
        public const short gdbgdAyabelleLighthouse = 115;
        
        [TypeLibVar(((short)(64)))]
        public const short gdbgdBellevueIGN = 116;
        
        [TypeLibVar(((short)(64)))]
        public const short gdbgdBermuda1957 = 117;
        
        [TypeLibVar(((short)(64)))]
        public const short gdbgdBissau = 118;
        
        [TypeLibVar(((short)(64)))]
        public const short gdbgdBogotaObservatory = 119;
        
        [TypeLibVar(((short)(64)))]
        public const short gdbgdBukitRimpah = 120;
        
        [TypeLibVar(((short)(64)))]
        public const short gdbgdCampAreaAstro = 121;
        
        [TypeLibVar(((short)(64)))]
        public const short gdbgdCampoInchauspe = 122;
        
        [TypeLibVar(((short)(64)))]
        public const short gdbgdCantonAstro1966 = 123;
        
        [TypeLibVar(((short)(64)))]
        public const short gdbgdCapeNIMA = 124;
        
        [TypeLibVar(((short)(64)))]
        public const short gdbgdCapeNGA = 124;
        
        [TypeLibVar(((short)(64)))]
        public const short gdbgdCapeCanaveral = 125;
        
        [TypeLibVar(((short)(64)))]
        public const short gdbgdCarthageNIMA = 126;
        
        [TypeLibVar(((short)(64)))]
        public const short gdbgdCarthageNGA = 126;
        
        [TypeLibVar(((short)(64)))]
        public const short gdbgdChathamIslandAstro1971 = 127;
        
        [TypeLibVar(((short)(64)))]
        public const short gdbgdChuaAstro = 128;
        
        [TypeLibVar(((short)(64)))]
        public const short gdbgdCorregoAlegre = 129;
        
        [TypeLibVar(((short)(64)))]
        public const short gdbgdDabola = 130;
        
        [TypeLibVar(((short)(64)))]
        public const short gdbgdDeceptionIslandAntarctica = 131;
        
        [TypeLibVar(((short)(64)))]
        public const short gdbgdDjakartaBatavia = 132;
        
        [TypeLibVar(((short)(64)))]
        public const short gdbgdDOS1968 = 133;
        
        [TypeLibVar(((short)(64)))]
        public const short gdbgdEasterIsland1967 = 134;
        
        /// <summary>
        /// After 134 the next code is 137, leaving 135 and 136 unnamed.
        /// </summary>
        [TypeLibVar(((short)(64)))]
        public const short gdbgdFortThomas1955 = 137;
        
        [TypeLibVar(((short)(64)))]
        public const short gdbgdGan1970 = 138;
        
        [TypeLibVar(((short)(64)))]
        public const short gdbgdGraciosaBaseSW1948 = 140;
        
        [TypeLibVar(((short)(64)))]
        public const short gdbgdGuam1963 = 141;
        
        [TypeLibVar(((short)(64)))]
        public const short gdbgdGunungSegara = 142;
        
        [TypeLibVar(((short)(64)))]
        public const short gdbgdGUX1Astro = 143;
        
        [TypeLibVar(((short)(64)))]
        public const short gdbgdHeratNorth = 144;
        
        [TypeLibVar(((short)(64)))]
        public const short gdbgdHjorsey1955 = 145;
        
        [TypeLibVar(((short)(64)))]
        public const short gdbgdHongKong1963 = 146;
        
        [TypeLibVar(((short)(64)))]
        public const short gdbgdHuTzuShan = 147;
        
        /// <summary>
        /// 148 is skipped between gdbgdHuTzuShan at 147 and this entry at 149. After
        /// gdbgdIndian1975 at 151, 152 and 153 are skipped as well.
        /// </summary>
        [TypeLibVar(((short)(64)))]
        public const short gdbgdIndian1954 = 149;
        
        [TypeLibVar(((short)(64)))]
        public const short gdbgdIndian1960 = 150;
        
        [TypeLibVar(((short)(64)))]
        public const short gdbgdIndian1975 = 151;
        
        [TypeLibVar(((short)(64)))]
        public const short gdbgdISTS061Astro1968 = 154;
        
        [TypeLibVar(((short)(64)))]
        public const short gdbgdISTS073Astro1969 = 155;
        
        [TypeLibVar(((short)(64)))]
        public const short gdbgdJohnstonIsland1961 = 156;
        
        [TypeLibVar(((short)(64)))]
        public const short gdbgdKandawala = 157;
        
        [TypeLibVar(((short)(64)))]
        public const short gdbgdKerguelenIsland1949 = 158;
        
        [TypeLibVar(((short)(64)))]
        public const short gdbgdKusaieAstro1951 = 160;
        
        [TypeLibVar(((short)(64)))]
        public const short gdbgdLC5Astro1961 = 161;
        
        [TypeLibVar(((short)(64)))]
        public const short gdbgdLeigon = 162;
        
        [TypeLibVar(((short)(64)))]
        public const short gdbgdLiberia1964 = 163;
        
        [TypeLibVar(((short)(64)))]
        public const short gdbgdLuzon = 164;
        
        [TypeLibVar(((short)(64)))]
        public const short gdbgdMPoralokoNIMA = 165;
        
        [TypeLibVar(((short)(64)))]
        public const short gdbgdMPoralokoNGA = 165;
        
        [TypeLibVar(((short)(64)))]
        public const short gdbgdMahe1971 = 166;
        
        [TypeLibVar(((short)(64)))]
        public const short gdbgdMassawa = 167;
        
        [TypeLibVar(((short)(64)))]
        public const short gdbgdMerchichNIMA = 168;
        
        [TypeLibVar(((short)(64)))]
        public const short gdbgdMerchichNGA = 168;
        
        [TypeLibVar(((short)(64)))]
        public const short gdbgdMidwayAstro1961 = 169;
        
        [TypeLibVar(((short)(64)))]
        public const short gdbgdMinna = 170;
        
        [TypeLibVar(((short)(64)))]
        public const short gdbgdMontserratIslandAstro1958 = 171;
        
        [TypeLibVar(((short)(64)))]
        public const short gdbgdNahrwan = 172;
        
        [TypeLibVar(((short)(64)))]
        public const short gdbgdNaparimaBWI = 173;
        
        /// <summary>
        /// This aliased pair sits at 176, and gdbgdNorthSahara1959EPSG holds the separate code 315.
        /// The values 174 and 175, between gdbgdNaparimaBWI and this pair, are unnamed.
        /// </summary>
        [TypeLibVar(((short)(64)))]
        public const short gdbgdNorthSahara1959NIMA = 176;
        
        [TypeLibVar(((short)(64)))]
        public const short gdbgdNorthSahara1959NGA = 176;
        
        [TypeLibVar(((short)(64)))]
        public const short gdbgdObservatorioMeteorologico1939 = 177;
        
        [TypeLibVar(((short)(64)))]
        public const short gdbgdOldEgyptian1907 = 178;
        
        [TypeLibVar(((short)(64)))]
        public const short gdbgdOldHawaiian = 179;
        
        [TypeLibVar(((short)(64)))]
        public const short gdbgdOman = 180;
        
        [TypeLibVar(((short)(64)))]
        public const short gdbgdPicodelasNieves = 182;
        
        [TypeLibVar(((short)(64)))]
        public const short gdbgdPitcairnAstro1967 = 183;
        
        [TypeLibVar(((short)(64)))]
        public const short gdbgdPoint58 = 184;
        
        [TypeLibVar(((short)(64)))]
        public const short gdbgdPointeNoire1948NIMA = 185;
        
        [TypeLibVar(((short)(64)))]
        public const short gdbgdPointeNoire1948NGA = 185;
        
        [TypeLibVar(((short)(64)))]
        public const short gdbgdPortoSanto1936 = 186;
        
        [TypeLibVar(((short)(64)))]
        public const short gdbgdProvisionalSouthChilean1963 = 188;
        
        [TypeLibVar(((short)(64)))]
        public const short gdbgdPuertoRico = 189;
        
        [TypeLibVar(((short)(64)))]
        public const short gdbgdQatarNational = 191;
        
        [TypeLibVar(((short)(64)))]
        public const short gdbgdReunion = 193;
        
        [TypeLibVar(((short)(64)))]
        public const short gdbgdRome1940 = 194;
        
        /// <summary>
        /// gdbgdS42Pulkovo1942 at 195 and gdbgdPulkovo1942 at 12 are distinct codes, not aliases,
        /// so code that matches one does not match the other.
        /// </summary>
        [TypeLibVar(((short)(64)))]
        public const short gdbgdS42Pulkovo1942 = 195;
        
        [TypeLibVar(((short)(64)))]
        public const short gdbgdSJTSK = 196;
        
        [TypeLibVar(((short)(64)))]
        public const short gdbgdSantoDOS1965 = 197;
        
        [TypeLibVar(((short)(64)))]
        public const short gdbgdSaoBraz = 198;
        
        [TypeLibVar(((short)(64)))]
        public const short gdbgdSapperHill1943 = 199;
        
        [TypeLibVar(((short)(64)))]
        public const short gdbgdSchwarzeck = 200;
        
        [TypeLibVar(((short)(64)))]
        public const short gdbgdSelvagemGrande1938 = 201;
        
        [TypeLibVar(((short)(64)))]
        public const short gdbgdSouthAsia = 203;
        
        [TypeLibVar(((short)(64)))]
        public const short gdbgdTimbalai1948 = 205;
        
        [TypeLibVar(((short)(64)))]
        public const short gdbgdTristanAstro1968 = 207;
        
        [TypeLibVar(((short)(64)))]
        public const short gdbgdVitiLevu1916 = 208;
        
        [TypeLibVar(((short)(64)))]
        public const short gdbgdVoirol1960NIMA = 209;
        
        [TypeLibVar(((short)(64)))]
        public const short gdbgdVoirol1960NGA = 209;
        
        [TypeLibVar(((short)(64)))]
        public const short gdbgdWakeIslandAstro1952 = 210;
        
        [TypeLibVar(((short)(64)))]
        public const short gdbgdWakeEniwetok1960 = 211;
        
        [TypeLibVar(((short)(64)))]
        public const short gdbgdYacare = 214;
        
        /// <summary>
        /// 215 is the highest code of the second block, and no name uses 216 to 300. A new entry
        /// placed in that gap would not collide with an existing value, while reusing any listed
        /// number would create another alias.
        /// </summary>
        [TypeLibVar(((short)(64)))]
        public const short gdbgdZanderij = 215;
        
        /// <summary>
        /// The last block runs from 301 to 337 without gaps. Its two aliases, at 306 and 318, take
        /// no extra slot.
        /// </summary>
        [TypeLibVar(((short)(64)))]
        public const short gdbgdIndianIndiaAndNepal = 301;
        
        [TypeLibVar(((short)(64)))]
        public const short gdbgdIndianPakistan = 302;
        
        [TypeLibVar(((short)(64)))]
        public const short gdbgdCoordSys1937Estonia = 303;
        
        [TypeLibVar(((short)(64)))]
        public const short gdbgdSierraLeone1960 = 304;
        
        [TypeLibVar(((short)(64)))]
        public const short gdbgdHermannskogel = 305;
        
        [TypeLibVar(((short)(64)))]
        public const short gdbgdRiketskoordinatsystem1990 = 306;
        
        /// <summary>
        /// gdbgdSwedishRT90 shares 306 with gdbgdRiketskoordinatsystem1990 above. This is the same
        /// pattern as gdbgdSwedishRT38 sharing 89 with gdbgdStockholm1938.
        /// </summary>
        [TypeLibVar(((short)(64)))]
        public const short gdbgdSwedishRT90 = 306;
        
        [TypeLibVar(((short)(64)))]
        public const short gdbgdSamboja = 307;
        
        /// <summary>
        /// gdbgdLithuania1994ETRS89 has its own code, 308, distinct from gdbgdETRS89 at 49, so a
        /// check for one value does not cover the other.
        /// </summary>
        [TypeLibVar(((short)(64)))]
        public const short gdbgdLithuania1994ETRS89 = 308;
        
        [TypeLibVar(((short)(64)))]
        public const short gdbgdNAD83HARN = 309;
        
        /// <summary>
        /// The eight EPSG-suffixed names from here to 317 pair one-to-one, in the same order, with
        /// the NIMA/NGA aliases of the 100 block: Arc1950 106, Cape 124, Carthage 126, MPoraloko
        /// 165, Merchich 168, NorthSahara1959 176, PointeNoire1948 185 and Voirol1960 209. Code
        /// that translates between the two variants must rely on that pairing by name, not by
        /// arithmetic. The differences between paired codes vary: 310 minus 106 is 204, while 311
        /// minus 124 is 187.
        /// </summary>
        [TypeLibVar(((short)(64)))]
        public const short gdbgdArc1950EPSG = 310;
        
        [TypeLibVar(((short)(64)))]
        public const short gdbgdCapeEPSG = 311;
        
        [TypeLibVar(((short)(64)))]
        public const short gdbgdCarthageEPSG = 312;
        
        [TypeLibVar(((short)(64)))]
        public const short gdbgdMPoralokoEPSG = 313;
        
        [TypeLibVar(((short)(64)))]
        public const short gdbgdMerchichEPSG = 314;
        
        [TypeLibVar(((short)(64)))]
        public const short gdbgdNorthSahara1959EPSG = 315;
        
        [TypeLibVar(((short)(64)))]
        public const short gdbgdPointeNoire1948EPSG = 316;
        
        [TypeLibVar(((short)(64)))]
        public const short gdbgdVoirol1960EPSG = 317;
        
        [TypeLibVar(((short)(64)))]
        public const short gdbgdVoirol1874NIMA = 318;
        
        /// <summary>
        /// This is the last alias pair in the table, both at 318. No EPSG-suffixed Voirol1874 name
        /// is declared, and gdbgdVoirol1875EPSG at 95 has a different year in its name, so nothing
        /// here links the two.
        /// </summary>
        [TypeLibVar(((short)(64)))]
        public const short gdbgdVoirol1874NGA = 318;
        
        [TypeLibVar(((short)(64)))]
        public const short gdbgdReseauGeodFrancais1993 = 319;
        
        [TypeLibVar(((short)(64)))]
        public const short gdbgdHartebeesthoek94 = 320;
        
        [TypeLibVar(((short)(64)))]
        public const short gdbgdCH1903 = 321;
        
        [TypeLibVar(((short)(64)))]
        public const short gdbgdCH1903Plus = 322;
        
        [TypeLibVar(((short)(64)))]
        public const short gdbgdCHTRF95 = 323;
        
        [TypeLibVar(((short)(64)))]
        public const short gdbgdJapanGeodDatum2000 = 324;
        
        [TypeLibVar(((short)(64)))]
        public const short gdbgdNZGeodDatum2000 = 325;
        
        [TypeLibVar(((short)(64)))]
        public const short gdbgdKoreanDatum1995 = 326;
        
        [TypeLibVar(((short)(64)))]
        public const short gdbgdHongKong1980 = 327;
        
        [TypeLibVar(((short)(64)))]
        public const short gdbgdTWD67 = 328;
        
        [TypeLibVar(((short)(64)))]
        public const short gdbgdTWD97 = 329;
        
        [TypeLibVar(((short)(64)))]
        public const short gdbgdKalianpur1937 = 330;
        
        [TypeLibVar(((short)(64)))]
        public const short gdbgdKalianpur1962 = 331;
        
        [TypeLibVar(((short)(64)))]
        public const short gdbgdKalianpur1975 = 332;
        
        [TypeLibVar(((short)(64)))]
        public const short gdbgdHungarianStereo1863 = 333;
        
        [TypeLibVar(((short)(64)))]
        public const short gdbgdHungarianFasching1909 = 334;
        
        [TypeLibVar(((short)(64)))]
        public const short gdbgdIRENET95 = 335;
        
        [TypeLibVar(((short)(64)))]
        public const short gdbgdEUREFFIN = 336;
        
        /// <summary>
        /// 337 is the largest code, well inside the short range of -32768 to 32767, so further
        /// entries can be appended above it without changing the field type. Widening the type
        /// later would change every constant's declared type, which callers compile against.
        /// </summary>
        [TypeLibVar(((short)(64)))]
        public const short gdbgdITRF2000 = 337;
    }
}
