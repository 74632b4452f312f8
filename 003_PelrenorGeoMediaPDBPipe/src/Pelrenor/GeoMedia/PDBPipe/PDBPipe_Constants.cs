#pragma warning disable 1591

namespace Pelrenor.GeoMedia.PDBPipe {
    
    
    /// <summary>
    /// Persistence choice held as a short with the values 1 and 2 and no member for 0, so a field
    /// left at its default of 0 matches neither name and can be told apart from a deliberate
    /// choice. The short passed to TypeLibTypeAttribute here, and to each TypeLibVarAttribute, is a
    /// type-library flags value given through the attribute's short constructor. It is metadata
    /// only and does not change any constant's value.
    /// </summary>
    [System.Runtime.InteropServices.TypeLibTypeAttribute(((short)(16)))]
    public abstract class GCSGuidConstants {
        
        [System.Runtime.InteropServices.TypeLibVarAttribute(((short)(64)))]
        public const short gdbgTransient = 1;
        
        [System.Runtime.InteropServices.TypeLibVarAttribute(((short)(64)))]
        public const short gdbgPersistent = 2;
    }
    
    /// <summary>
    /// Height reference selector. Unlike the group above, 0 is a real choice here, so an unset
    /// short reads as gdbhOrthometric. gdbhUnspecified is 2, not 0, and has to be assigned
    /// explicitly.
    /// </summary>
    [System.Runtime.InteropServices.TypeLibTypeAttribute(((short)(16)))]
    public abstract class GCSHeightConstants {
        
        [System.Runtime.InteropServices.TypeLibVarAttribute(((short)(64)))]
        public const short gdbhOrthometric = 0;
        
        [System.Runtime.InteropServices.TypeLibVarAttribute(((short)(64)))]
        public const short gdbhGeometric = 1;
        
        [System.Runtime.InteropServices.TypeLibVarAttribute(((short)(64)))]
        public const short gdbhUnspecified = 2;
    }
    
    /// <summary>
    /// Two-way selector with 0 as gdbhNorthern. It shares the gdbh prefix and the values 0 and 1
    /// with the height group, so a stored 1 means gdbhSouthern or gdbhGeometric depending only on
    /// which setting it was read from.
    /// </summary>
    [System.Runtime.InteropServices.TypeLibTypeAttribute(((short)(16)))]
    public abstract class GCSHemisphereConstants {
        
        [System.Runtime.InteropServices.TypeLibVarAttribute(((short)(64)))]
        public const short gdbhNorthern = 0;
        
        [System.Runtime.InteropServices.TypeLibVarAttribute(((short)(64)))]
        public const short gdbhSouthern = 1;
    }
    
    /// <summary>
    /// Two consecutive choices, 0 and 1, laid out like the two oblique-projection groups below. 0
    /// is the directly defined azimuth, which is also what an unset short selects.
    /// </summary>
    [System.Runtime.InteropServices.TypeLibTypeAttribute(((short)(16)))]
    public abstract class GCSLocalSpaceRectConstants {
        
        [System.Runtime.InteropServices.TypeLibVarAttribute(((short)(64)))]
        public const short gdblsrXAxisAzDefinedByDirect = 0;
        
        [System.Runtime.InteropServices.TypeLibVarAttribute(((short)(64)))]
        public const short gdblsrXAxisAzDefinedByTwoPoints = 1;
    }
    
    /// <summary>
    /// Seven consecutive selectors, 0 through 6. The first six form pairs over the same named
    /// range, one saying a single end is included and the other that both ends are, and 6 turns
    /// normalization off. Because 0 is a real range choice, a default short selects
    /// gdblnZeroTo360LeftInclude rather than no normalization.
    /// </summary>
    [System.Runtime.InteropServices.TypeLibTypeAttribute(((short)(16)))]
    public abstract class GCSLongitudeNormalizationConstants {
        
        [System.Runtime.InteropServices.TypeLibVarAttribute(((short)(64)))]
        public const short gdblnZeroTo360LeftInclude = 0;
        
        [System.Runtime.InteropServices.TypeLibVarAttribute(((short)(64)))]
        public const short gdblnZeroTo360BothInclude = 1;
        
        [System.Runtime.InteropServices.TypeLibVarAttribute(((short)(64)))]
        public const short gdblnMinus180ToPlus180LeftInclude = 2;
        
        [System.Runtime.InteropServices.TypeLibVarAttribute(((short)(64)))]
        public const short gdblnMinus180ToPlus180BothInclude = 3;
        
        [System.Runtime.InteropServices.TypeLibVarAttribute(((short)(64)))]
        public const short gdblnMinus360To0RightInclude = 4;
        
        [System.Runtime.InteropServices.TypeLibVarAttribute(((short)(64)))]
        public const short gdblnMinus360To0BothInclude = 5;
        
        /// <summary>
        /// This is the only member that leaves longitudes as given. It is also the highest
        /// selector, so a range check of 0 to 6 covers every member.
        /// </summary>
        [System.Runtime.InteropServices.TypeLibVarAttribute(((short)(64)))]
        public const short gdblnNoLongitudeNormalization = 6;
    }
    
    /// <summary>
    /// Two-way selector, 0 or 1, with the same layout as the oblique Mercator group below. These
    /// values are separate from gdbpaObliqueLambert (37) and gdbpaObliqueMercator (13) in the
    /// projection list and cannot be swapped with them.
    /// </summary>
    [System.Runtime.InteropServices.TypeLibTypeAttribute(((short)(16)))]
    public abstract class GCSObliqueLambertConfConicConstants {
        
        [System.Runtime.InteropServices.TypeLibVarAttribute(((short)(64)))]
        public const short gdbolccByRotatedNorthPole = 0;
        
        [System.Runtime.InteropServices.TypeLibVarAttribute(((short)(64)))]
        public const short gdbolccByAzimuthOfCentralMeridian = 1;
    }
    
    [System.Runtime.InteropServices.TypeLibTypeAttribute(((short)(16)))]
    public abstract class GCSObliqueMercatorConstants {
        
        [System.Runtime.InteropServices.TypeLibVarAttribute(((short)(64)))]
        public const short gdbomByOnePointAndAzimuth = 0;
        
        [System.Runtime.InteropServices.TypeLibVarAttribute(((short)(64)))]
        public const short gdbomByTwoPoints = 1;
    }
    
    /// <summary>
    /// Projection algorithm codes run from 0 up to 57. They are not contiguous: 7, 16 to 18, 34 and
    /// 54 have no member, so code that loops over a range or sizes a table by the largest value
    /// will meet unnamed slots. Several codes are shared by two names, which matters for switch
    /// statements and for turning a stored code back into a name.
    /// </summary>
    [System.Runtime.InteropServices.TypeLibTypeAttribute(((short)(16)))]
    public abstract class GCSProjectionAlgorithmConstants {
        
        /// <summary>
        /// gdbpaUndefined is 0, so a projection code that was never assigned reads as undefined
        /// rather than as any algorithm.
        /// </summary>
        [System.Runtime.InteropServices.TypeLibVarAttribute(((short)(64)))]
        public const short gdbpaUndefined = 0;
        
        [System.Runtime.InteropServices.TypeLibVarAttribute(((short)(64)))]
        public const short gdbpaMercator = 1;
        
        [System.Runtime.InteropServices.TypeLibVarAttribute(((short)(64)))]
        public const short gdbpaLambert = 2;
        
        [System.Runtime.InteropServices.TypeLibVarAttribute(((short)(64)))]
        public const short gdbpaNorthPolar = 3;
        
        [System.Runtime.InteropServices.TypeLibVarAttribute(((short)(64)))]
        public const short gdbpaSouthPolar = 4;
        
        [System.Runtime.InteropServices.TypeLibVarAttribute(((short)(64)))]
        public const short gdbpaLinearElastic = 5;
        
        /// <summary>
        /// This member has the same value as gdbpaLinearElastic, 5. A C# switch cannot list both as
        /// case labels because that is a duplicate-label error. A stored 5 also cannot show which
        /// of the two names was used to write it.
        /// </summary>
        [System.Runtime.InteropServices.TypeLibVarAttribute(((short)(64)))]
        public const short gdbpaSimpleCylindrical = 5;
        
        [System.Runtime.InteropServices.TypeLibVarAttribute(((short)(64)))]
        public const short gdbpaTransverseMercator = 6;
        
        /// <summary>
        /// This member follows 6 directly, which leaves 7 without a name.
        /// </summary>
        [System.Runtime.InteropServices.TypeLibVarAttribute(((short)(64)))]
        public const short gdbpaUniversalTransverseMercator = 8;
        
        [System.Runtime.InteropServices.TypeLibVarAttribute(((short)(64)))]
        public const short gdbpaIndonesianPoly = 9;
        
        [System.Runtime.InteropServices.TypeLibVarAttribute(((short)(64)))]
        public const short gdbpaSPCS27 = 10;
        
        [System.Runtime.InteropServices.TypeLibVarAttribute(((short)(64)))]
        public const short gdbpaPolyconic = 11;
        
        [System.Runtime.InteropServices.TypeLibVarAttribute(((short)(64)))]
        public const short gdbpaAlbers = 12;
        
        [System.Runtime.InteropServices.TypeLibVarAttribute(((short)(64)))]
        public const short gdbpaObliqueMercator = 13;
        
        [System.Runtime.InteropServices.TypeLibVarAttribute(((short)(64)))]
        public const short gdbpaNewZealand = 14;
        
        [System.Runtime.InteropServices.TypeLibVarAttribute(((short)(64)))]
        public const short gdbpaVanDerGrinten = 15;
        
        /// <summary>
        /// The codes jump from 15 to 19, so 16, 17 and 18 are not named.
        /// </summary>
        [System.Runtime.InteropServices.TypeLibVarAttribute(((short)(64)))]
        public const short gdbpaAzimuthalEquidistant = 19;
        
        [System.Runtime.InteropServices.TypeLibVarAttribute(((short)(64)))]
        public const short gdbpaOrthographic = 20;
        
        [System.Runtime.InteropServices.TypeLibVarAttribute(((short)(64)))]
        public const short gdbpaSPCS83 = 21;
        
        [System.Runtime.InteropServices.TypeLibVarAttribute(((short)(64)))]
        public const short gdbpaStereographic = 22;
        
        [System.Runtime.InteropServices.TypeLibVarAttribute(((short)(64)))]
        public const short gdbpaGnomonic = 23;
        
        [System.Runtime.InteropServices.TypeLibVarAttribute(((short)(64)))]
        public const short gdbpaRobinson = 24;
        
        [System.Runtime.InteropServices.TypeLibVarAttribute(((short)(64)))]
        public const short gdbpaCassini = 25;
        
        [System.Runtime.InteropServices.TypeLibVarAttribute(((short)(64)))]
        public const short gdbpaSinusoidal = 26;
        
        [System.Runtime.InteropServices.TypeLibVarAttribute(((short)(64)))]
        public const short gdbpaLambertAzimuthalEqArea = 27;
        
        [System.Runtime.InteropServices.TypeLibVarAttribute(((short)(64)))]
        public const short gdbpaMillerCyl = 28;
        
        [System.Runtime.InteropServices.TypeLibVarAttribute(((short)(64)))]
        public const short gdbpaBonne = 29;
        
        [System.Runtime.InteropServices.TypeLibVarAttribute(((short)(64)))]
        public const short gdbpaBritNGrid = 30;
        
        [System.Runtime.InteropServices.TypeLibVarAttribute(((short)(64)))]
        public const short gdbpaMollweide = 31;
        
        [System.Runtime.InteropServices.TypeLibVarAttribute(((short)(64)))]
        public const short gdbpaLocalSpaceRect = 32;
        
        [System.Runtime.InteropServices.TypeLibVarAttribute(((short)(64)))]
        public const short gdbpaUniversalPolarStereo = 33;
        
        /// <summary>
        /// 34 is skipped between gdbpaUniversalPolarStereo (33) and this member (35).
        /// </summary>
        [System.Runtime.InteropServices.TypeLibVarAttribute(((short)(64)))]
        public const short gdbpaRectifiedSkewOrthomorphic = 35;
        
        [System.Runtime.InteropServices.TypeLibVarAttribute(((short)(64)))]
        public const short gdbpaIMWModPolycon = 36;
        
        [System.Runtime.InteropServices.TypeLibVarAttribute(((short)(64)))]
        public const short gdbpaObliqueLambert = 37;
        
        [System.Runtime.InteropServices.TypeLibVarAttribute(((short)(64)))]
        public const short gdbpaChamberlinTrimetric = 38;
        
        [System.Runtime.InteropServices.TypeLibVarAttribute(((short)(64)))]
        public const short gdbpaCylEquirect = 39;
        
        [System.Runtime.InteropServices.TypeLibVarAttribute(((short)(64)))]
        public const short gdbpaGeneralPerspective = 40;
        
        [System.Runtime.InteropServices.TypeLibVarAttribute(((short)(64)))]
        public const short gdbpaConic = 41;
        
        [System.Runtime.InteropServices.TypeLibVarAttribute(((short)(64)))]
        public const short gdbpaStereo3Step = 42;
        
        [System.Runtime.InteropServices.TypeLibVarAttribute(((short)(64)))]
        public const short gdbpaGaussKruger = 43;
        
        /// <summary>
        /// This member shares 43 with gdbpaGaussKruger, while gdbpaGaussKruger6Deg is a separate
        /// code, 53. Mapping 43 back to a single name needs a rule for which of the two to report,
        /// as with the pair at 5.
        /// </summary>
        [System.Runtime.InteropServices.TypeLibVarAttribute(((short)(64)))]
        public const short gdbpaGaussKruger3Deg = 43;
        
        [System.Runtime.InteropServices.TypeLibVarAttribute(((short)(64)))]
        public const short gdbpaBIPOCC = 44;
        
        [System.Runtime.InteropServices.TypeLibVarAttribute(((short)(64)))]
        public const short gdbpaLaborde = 45;
        
        [System.Runtime.InteropServices.TypeLibVarAttribute(((short)(64)))]
        public const short gdbpaEckertIV = 46;
        
        [System.Runtime.InteropServices.TypeLibVarAttribute(((short)(64)))]
        public const short gdbpaSpaceObliqueMercator = 47;
        
        [System.Runtime.InteropServices.TypeLibVarAttribute(((short)(64)))]
        public const short gdbpaSpaceObliqueMercatorPS = 48;
        
        [System.Runtime.InteropServices.TypeLibVarAttribute(((short)(64)))]
        public const short gdbpaKrovak = 49;
        
        [System.Runtime.InteropServices.TypeLibVarAttribute(((short)(64)))]
        public const short gdbpaSwitzerlandLV03 = 50;
        
        [System.Runtime.InteropServices.TypeLibVarAttribute(((short)(64)))]
        public const short gdbpaSwitzerlandLV95 = 51;
        
        [System.Runtime.InteropServices.TypeLibVarAttribute(((short)(64)))]
        public const short gdbpaGaussConformalSA = 52;
        
        [System.Runtime.InteropServices.TypeLibVarAttribute(((short)(64)))]
        public const short gdbpaGaussKruger6Deg = 53;
        
        /// <summary>
        /// This member follows 53, leaving 54 unnamed. An upper bound of 57 covers every member of
        /// the group, though not every number up to it is named.
        /// </summary>
        [System.Runtime.InteropServices.TypeLibVarAttribute(((short)(64)))]
        public const short gdbpaJapanPlaneRectangularTokyo = 55;
        
        [System.Runtime.InteropServices.TypeLibVarAttribute(((short)(64)))]
        public const short gdbpaNewBrunswickStereoATS77 = 56;
        
        [System.Runtime.InteropServices.TypeLibVarAttribute(((short)(64)))]
        public const short gdbpaNewBrunswickStereoNAD83 = 57;
    }
    
    /// <summary>
    /// Five consecutive codes, 0 to 4, each one less than the number in its name: gdbsLandsat1 is 0
    /// and gdbsLandsat5 is 4. Subtracting one from the number in the name gives the code for every
    /// member. A default short of 0 already reads as gdbsLandsat1.
    /// </summary>
    [System.Runtime.InteropServices.TypeLibTypeAttribute(((short)(16)))]
    public abstract class GCSSatelliteConstants {
        
        [System.Runtime.InteropServices.TypeLibVarAttribute(((short)(64)))]
        public const short gdbsLandsat1 = 0;
        
        [System.Runtime.InteropServices.TypeLibVarAttribute(((short)(64)))]
        public const short gdbsLandsat2 = 1;
        
        [System.Runtime.InteropServices.TypeLibVarAttribute(((short)(64)))]
        public const short gdbsLandsat3 = 2;
        
        [System.Runtime.InteropServices.TypeLibVarAttribute(((short)(64)))]
        public const short gdbsLandsat4 = 3;
        
        [System.Runtime.InteropServices.TypeLibVarAttribute(((short)(64)))]
        public const short gdbsLandsat5 = 4;
    }
    
    /// <summary>
    /// Five consecutive choices start at 0, so gdbsmEquatorial is what an unset short selects.
    /// gdbsmUserSpecified is 4, the upper end.
    /// </summary>
    [System.Runtime.InteropServices.TypeLibTypeAttribute(((short)(16)))]
    public abstract class GCSSphericalModelConstants {
        
        [System.Runtime.InteropServices.TypeLibVarAttribute(((short)(64)))]
        public const short gdbsmEquatorial = 0;
        
        [System.Runtime.InteropServices.TypeLibVarAttribute(((short)(64)))]
        public const short gdbsmEqualSurface = 1;
        
        [System.Runtime.InteropServices.TypeLibVarAttribute(((short)(64)))]
        public const short gdbsmEqualVolume = 2;
        
        [System.Runtime.InteropServices.TypeLibVarAttribute(((short)(64)))]
        public const short gdbsmGaussian = 3;
        
        [System.Runtime.InteropServices.TypeLibVarAttribute(((short)(64)))]
        public const short gdbsmUserSpecified = 4;
    }
    
    /// <summary>
    /// Unlike every other group here, this is an enum with the default int underlying type rather
    /// than a set of short fields. A short code needs an explicit cast to become one of these
    /// members. C# allows that cast even for numbers with no member, so Enum.IsDefined or a switch
    /// default is needed to catch such numbers. default(GCSVerticalDatumConstants) is
    /// gdbvdUserDefined.
    /// </summary>
    [System.Runtime.InteropServices.TypeLibTypeAttribute(((short)(16)))]
    public enum GCSVerticalDatumConstants {
        
        [System.Runtime.InteropServices.TypeLibVarAttribute(((short)(64)))]
        gdbvdUserDefined = 0,
        
        [System.Runtime.InteropServices.TypeLibVarAttribute(((short)(64)))]
        gdbvdNGVD29 = 1,
        
        [System.Runtime.InteropServices.TypeLibVarAttribute(((short)(64)))]
        gdbvdNAVD88 = 2,
        
        [System.Runtime.InteropServices.TypeLibVarAttribute(((short)(64)))]
        gdbvdAHD71 = 3,
        
        [System.Runtime.InteropServices.TypeLibVarAttribute(((short)(64)))]
        gdbvdIGLD55 = 4,
        
        [System.Runtime.InteropServices.TypeLibVarAttribute(((short)(64)))]
        gdbvdONTGL = 5,
        
        [System.Runtime.InteropServices.TypeLibVarAttribute(((short)(64)))]
        gdbvdTsingtao = 6,
        
        [System.Runtime.InteropServices.TypeLibVarAttribute(((short)(64)))]
        gdbvdUELN55 = 7,
        
        [System.Runtime.InteropServices.TypeLibVarAttribute(((short)(64)))]
        gdbvdUELN73 = 8,
        
        [System.Runtime.InteropServices.TypeLibVarAttribute(((short)(64)))]
        gdbvdUELN7381 = 9,
        
        [System.Runtime.InteropServices.TypeLibVarAttribute(((short)(64)))]
        gdbvdCVR28 = 10,
        
        [System.Runtime.InteropServices.TypeLibVarAttribute(((short)(64)))]
        gdbvdUELN9598 = 11,
        
        [System.Runtime.InteropServices.TypeLibVarAttribute(((short)(64)))]
        gdbvdIGLD85 = 12,
        
        [System.Runtime.InteropServices.TypeLibVarAttribute(((short)(64)))]
        gdbvdNAD83 = 13,
        
        /// <summary>
        /// gdbvdUnspecified is 14, the end of the first consecutive run from 0 to 14. It is not the
        /// zero value, so an unassigned datum means user-defined, not unspecified.
        /// </summary>
        [System.Runtime.InteropServices.TypeLibVarAttribute(((short)(64)))]
        gdbvdUnspecified = 14,
        
        /// <summary>
        /// A second run starts at 100 and goes to 103, leaving 15 to 99 unnamed. A check for valid
        /// members must accept both runs, not one continuous range.
        /// </summary>
        [System.Runtime.InteropServices.TypeLibVarAttribute(((short)(64)))]
        gdbvdGeoid = 100,
        
        [System.Runtime.InteropServices.TypeLibVarAttribute(((short)(64)))]
        gdbvdEllipsoid = 101,
        
        [System.Runtime.InteropServices.TypeLibVarAttribute(((short)(64)))]
        gdbvdEGM = 102,
        
        [System.Runtime.InteropServices.TypeLibVarAttribute(((short)(64)))]
        gdbvdNGSGravimetric = 103,
    }
    
    /// <summary>
    /// Mixed holder for database-level codes: three table-name strings, then query-level,
    /// spatial-relation, geometry, open-mode, edit-state, access, field-attribute, sort-order,
    /// data-type, language and sort-locale values. Many of these groups reuse small numbers such as
    /// 1, 2 and 4, so a bare value only has meaning together with the parameter it is passed to.
    /// </summary>
    [System.Runtime.InteropServices.TypeLibTypeAttribute(((short)(16)))]
    public abstract class GConstants {
        
        /// <summary>
        /// The member name gdbCoordSystem differs from its value GCoordSystemTable. Code that
        /// matches table names must therefore compare against the value, not the member name.
        /// </summary>
        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.LPStr)]
        [System.Runtime.InteropServices.TypeLibVarAttribute(((short)(64)))]
        public const string gdbCoordSystem = "GCoordSystemTable";
        
        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.LPStr)]
        [System.Runtime.InteropServices.TypeLibVarAttribute(((short)(64)))]
        public const string gdbModifications = "GModifications";
        
        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.LPStr)]
        [System.Runtime.InteropServices.TypeLibVarAttribute(((short)(64)))]
        public const string gdbModifiedTables = "GModifiedTables";
        
        /// <summary>
        /// Query levels are 1, 2 and 3 in increasing order, with no member for 0.
        /// </summary>
        [System.Runtime.InteropServices.TypeLibVarAttribute(((short)(64)))]
        public const short gdbBasicQuery = 1;
        
        [System.Runtime.InteropServices.TypeLibVarAttribute(((short)(64)))]
        public const short gdbPatternQuery = 2;
        
        [System.Runtime.InteropServices.TypeLibVarAttribute(((short)(64)))]
        public const short gdbFullQuery = 3;
        
        /// <summary>
        /// Six consecutive spatial-relation codes run from 1 to 6 with no 0. Their numbers overlap
        /// the query levels above (1 to 3), so a method taking both must not swap the two
        /// arguments.
        /// </summary>
        [System.Runtime.InteropServices.TypeLibVarAttribute(((short)(64)))]
        public const short gdbEntirelyContains = 1;
        
        [System.Runtime.InteropServices.TypeLibVarAttribute(((short)(64)))]
        public const short gdbEntirelyContainedBy = 2;
        
        [System.Runtime.InteropServices.TypeLibVarAttribute(((short)(64)))]
        public const short gdbTouches = 3;
        
        [System.Runtime.InteropServices.TypeLibVarAttribute(((short)(64)))]
        public const short gdbNotTouches = 4;
        
        [System.Runtime.InteropServices.TypeLibVarAttribute(((short)(64)))]
        public const short gdbIndexIntersect = 5;
        
        [System.Runtime.InteropServices.TypeLibVarAttribute(((short)(64)))]
        public const short gdbContains = 6;
        
        /// <summary>
        /// gdbPoint is 10, while the other geometry codes run from 1 to 5. A check written as 1 to
        /// 5 would reject points, and no geometry code uses 0.
        /// </summary>
        [System.Runtime.InteropServices.TypeLibVarAttribute(((short)(64)))]
        public const short gdbPoint = 10;
        
        [System.Runtime.InteropServices.TypeLibVarAttribute(((short)(64)))]
        public const short gdbLinear = 1;
        
        [System.Runtime.InteropServices.TypeLibVarAttribute(((short)(64)))]
        public const short gdbAreal = 2;
        
        [System.Runtime.InteropServices.TypeLibVarAttribute(((short)(64)))]
        public const short gdbAnySpatial = 3;
        
        [System.Runtime.InteropServices.TypeLibVarAttribute(((short)(64)))]
        public const short gdbCoverage = 4;
        
        [System.Runtime.InteropServices.TypeLibVarAttribute(((short)(64)))]
        public const short gdbGraphicsText = 5;
        
        /// <summary>
        /// Open modes 2 and 4 are single bits with the same numbers as gdbDenyRead and gdbReadOnly
        /// below.
        /// </summary>
        [System.Runtime.InteropServices.TypeLibVarAttribute(((short)(64)))]
        public const short gdbOpenDynaset = 2;
        
        [System.Runtime.InteropServices.TypeLibVarAttribute(((short)(64)))]
        public const short gdbOpenSnapshot = 4;
        
        /// <summary>
        /// Edit states run from 0 to 2, and 0 (gdbEditNone) is what an unset short holds.
        /// </summary>
        [System.Runtime.InteropServices.TypeLibVarAttribute(((short)(64)))]
        public const short gdbEditNone = 0;
        
        [System.Runtime.InteropServices.TypeLibVarAttribute(((short)(64)))]
        public const short gdbEditInProgress = 1;
        
        [System.Runtime.InteropServices.TypeLibVarAttribute(((short)(64)))]
        public const short gdbEditAdd = 2;
        
        /// <summary>
        /// Access options are distinct powers of two (1, 2, 4, 8, 256, 512), so they can be
        /// combined with | and each tested with &amp;. In C# the | of two shorts is an int, so
        /// storing gdbReadOnly | gdbForwardOnly (4 | 256 = 260) back into a short needs an explicit
        /// cast. All six together give 783, which is still within short's range.
        /// </summary>
        [System.Runtime.InteropServices.TypeLibVarAttribute(((short)(64)))]
        public const short gdbDenyWrite = 1;
        
        [System.Runtime.InteropServices.TypeLibVarAttribute(((short)(64)))]
        public const short gdbDenyRead = 2;
        
        [System.Runtime.InteropServices.TypeLibVarAttribute(((short)(64)))]
        public const short gdbReadOnly = 4;
        
        [System.Runtime.InteropServices.TypeLibVarAttribute(((short)(64)))]
        public const short gdbAppendOnly = 8;
        
        [System.Runtime.InteropServices.TypeLibVarAttribute(((short)(64)))]
        public const short gdbForwardOnly = 256;
        
        [System.Runtime.InteropServices.TypeLibVarAttribute(((short)(64)))]
        public const short gdbSeeChanges = 512;
        
        /// <summary>
        /// Field attributes are also single bits, 1, 2, 16 and 32, with 4 and 8 unused. A
        /// combination such as gdbFixedField | gdbUpdatableField = 33 can be split back with &amp;.
        /// 33 is also the value of gdbGraphic, a data-type code, so values from the two groups must
        /// not be mixed.
        /// </summary>
        [System.Runtime.InteropServices.TypeLibVarAttribute(((short)(64)))]
        public const short gdbFixedField = 1;
        
        [System.Runtime.InteropServices.TypeLibVarAttribute(((short)(64)))]
        public const short gdbVariableField = 2;
        
        [System.Runtime.InteropServices.TypeLibVarAttribute(((short)(64)))]
        public const short gdbAutoIncrField = 16;
        
        [System.Runtime.InteropServices.TypeLibVarAttribute(((short)(64)))]
        public const short gdbUpdatableField = 32;
        
        /// <summary>
        /// This is the only member of its group and is set to 1; no name here is given to 0.
        /// </summary>
        [System.Runtime.InteropServices.TypeLibVarAttribute(((short)(64)))]
        public const short gdbDescending = 1;
        
        /// <summary>
        /// Field data-type codes run from 1 (gdbBoolean) to 33 (gdbGraphic). They are not
        /// contiguous: 9, 13, 14 and 16 to 31 are unnamed, so a range check alone accepts numbers
        /// that name no type.
        /// </summary>
        [System.Runtime.InteropServices.TypeLibVarAttribute(((short)(64)))]
        public const short gdbBoolean = 1;
        
        [System.Runtime.InteropServices.TypeLibVarAttribute(((short)(64)))]
        public const short gdbByte = 2;
        
        [System.Runtime.InteropServices.TypeLibVarAttribute(((short)(64)))]
        public const short gdbInteger = 3;
        
        [System.Runtime.InteropServices.TypeLibVarAttribute(((short)(64)))]
        public const short gdbLong = 4;
        
        [System.Runtime.InteropServices.TypeLibVarAttribute(((short)(64)))]
        public const short gdbCurrency = 5;
        
        [System.Runtime.InteropServices.TypeLibVarAttribute(((short)(64)))]
        public const short gdbSingle = 6;
        
        [System.Runtime.InteropServices.TypeLibVarAttribute(((short)(64)))]
        public const short gdbDouble = 7;
        
        [System.Runtime.InteropServices.TypeLibVarAttribute(((short)(64)))]
        public const short gdbDate = 8;
        
        [System.Runtime.InteropServices.TypeLibVarAttribute(((short)(64)))]
        public const short gdbText = 10;
        
        [System.Runtime.InteropServices.TypeLibVarAttribute(((short)(64)))]
        public const short gdbLongBinary = 11;
        
        [System.Runtime.InteropServices.TypeLibVarAttribute(((short)(64)))]
        public const short gdbMemo = 12;
        
        [System.Runtime.InteropServices.TypeLibVarAttribute(((short)(64)))]
        public const short gdbGuid = 15;
        
        /// <summary>
        /// The spatial and graphic types take 32 and 33, after the gap that follows gdbGuid (15).
        /// </summary>
        [System.Runtime.InteropServices.TypeLibVarAttribute(((short)(64)))]
        public const short gdbSpatial = 32;
        
        [System.Runtime.InteropServices.TypeLibVarAttribute(((short)(64)))]
        public const short gdbGraphic = 33;
        
        /// <summary>
        /// Every language string has one pattern: a leading semicolon, then LANGID= with a hex
        /// number, CP= with a decimal number and COUNTRY=0, separated by semicolons. Because of the
        /// leading semicolon, the text can be concatenated after another value without adding a
        /// separator. Most LANGID numbers equal the matching gdbSort value below when read as
        /// decimal: 0x0401 is 4×256 + 1 = 1025, which is gdbSortArabic.
        /// </summary>
        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.LPStr)]
        [System.Runtime.InteropServices.TypeLibVarAttribute(((short)(64)))]
        public const string gdbLangArabic = ";LANGID=0x0401;CP=1256;COUNTRY=0";
        
        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.LPStr)]
        [System.Runtime.InteropServices.TypeLibVarAttribute(((short)(64)))]
        public const string gdbLangCzech = ";LANGID=0x0405;CP=1250;COUNTRY=0";
        
        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.LPStr)]
        [System.Runtime.InteropServices.TypeLibVarAttribute(((short)(64)))]
        public const string gdbLangDutch = ";LANGID=0x0413;CP=1252;COUNTRY=0";
        
        /// <summary>
        /// LANGID 0x0409 is 1033 in decimal, the same number as both gdbSortGeneral and
        /// gdbSortPDXIntl.
        /// </summary>
        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.LPStr)]
        [System.Runtime.InteropServices.TypeLibVarAttribute(((short)(64)))]
        public const string gdbLangGeneral = ";LANGID=0x0409;CP=1252;COUNTRY=0";
        
        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.LPStr)]
        [System.Runtime.InteropServices.TypeLibVarAttribute(((short)(64)))]
        public const string gdbLangGreek = ";LANGID=0x0408;CP=1253;COUNTRY=0";
        
        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.LPStr)]
        [System.Runtime.InteropServices.TypeLibVarAttribute(((short)(64)))]
        public const string gdbLangHebrew = ";LANGID=0x040D;CP=1255;COUNTRY=0";
        
        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.LPStr)]
        [System.Runtime.InteropServices.TypeLibVarAttribute(((short)(64)))]
        public const string gdbLangHungarian = ";LANGID=0x040E;CP=1250;COUNTRY=0";
        
        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.LPStr)]
        [System.Runtime.InteropServices.TypeLibVarAttribute(((short)(64)))]
        public const string gdbLangIcelandic = ";LANGID=0x040F;CP=1252;COUNTRY=0";
        
        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.LPStr)]
        [System.Runtime.InteropServices.TypeLibVarAttribute(((short)(64)))]
        public const string gdbLangNordic = ";LANGID=0x041D;CP=1252;COUNTRY=0";
        
        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.LPStr)]
        [System.Runtime.InteropServices.TypeLibVarAttribute(((short)(64)))]
        public const string gdbLangNorwDan = ";LANGID=0x0414;CP=1252;COUNTRY=0";
        
        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.LPStr)]
        [System.Runtime.InteropServices.TypeLibVarAttribute(((short)(64)))]
        public const string gdbLangPolish = ";LANGID=0x0415;CP=1250;COUNTRY=0";
        
        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.LPStr)]
        [System.Runtime.InteropServices.TypeLibVarAttribute(((short)(64)))]
        public const string gdbLangCyrillic = ";LANGID=0x0419;CP=1251;COUNTRY=0";
        
        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.LPStr)]
        [System.Runtime.InteropServices.TypeLibVarAttribute(((short)(64)))]
        public const string gdbLangSpanish = ";LANGID=0x040A;CP=1252;COUNTRY=0";
        
        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.LPStr)]
        [System.Runtime.InteropServices.TypeLibVarAttribute(((short)(64)))]
        public const string gdbLangSwedFin = ";LANGID=0x040B;CP=1252;COUNTRY=0";
        
        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.LPStr)]
        [System.Runtime.InteropServices.TypeLibVarAttribute(((short)(64)))]
        public const string gdbLangTurkish = ";LANGID=0x041F;CP=1254;COUNTRY=0";
        
        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.LPStr)]
        [System.Runtime.InteropServices.TypeLibVarAttribute(((short)(64)))]
        public const string gdbLangJapanese = ";LANGID=0x0411;CP=932;COUNTRY=0";
        
        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.LPStr)]
        [System.Runtime.InteropServices.TypeLibVarAttribute(((short)(64)))]
        public const string gdbLangChineseSimplified = ";LANGID=0x0804;CP=936;COUNTRY=0";
        
        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.LPStr)]
        [System.Runtime.InteropServices.TypeLibVarAttribute(((short)(64)))]
        public const string gdbLangChineseTraditional = ";LANGID=0x0404;CP=950;COUNTRY=0";
        
        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.LPStr)]
        [System.Runtime.InteropServices.TypeLibVarAttribute(((short)(64)))]
        public const string gdbLangKorean = ";LANGID=0x0412;CP=949;COUNTRY=0";
        
        /// <summary>
        /// Thai is the only LANGID here above 0x0FFF. 0x101E is 16×256 + 30 = 4126, which matches
        /// gdbSortThai.
        /// </summary>
        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.LPStr)]
        [System.Runtime.InteropServices.TypeLibVarAttribute(((short)(64)))]
        public const string gdbLangThai = ";LANGID=0x101E;CP=874;COUNTRY=0";
        
        /// <summary>
        /// Sort-locale codes run from 1024 to 4126, with -1 at the end, and all fit within short's
        /// limit of 32767. For most languages the number equals the LANGID of the gdbLang string
        /// above read as hex. Check each pair directly rather than converting one to the other on
        /// trust.
        /// </summary>
        [System.Runtime.InteropServices.TypeLibVarAttribute(((short)(64)))]
        public const short gdbSortNeutral = 1024;
        
        [System.Runtime.InteropServices.TypeLibVarAttribute(((short)(64)))]
        public const short gdbSortArabic = 1025;
        
        [System.Runtime.InteropServices.TypeLibVarAttribute(((short)(64)))]
        public const short gdbSortCyrillic = 1049;
        
        [System.Runtime.InteropServices.TypeLibVarAttribute(((short)(64)))]
        public const short gdbSortCzech = 1029;
        
        [System.Runtime.InteropServices.TypeLibVarAttribute(((short)(64)))]
        public const short gdbSortDutch = 1043;
        
        [System.Runtime.InteropServices.TypeLibVarAttribute(((short)(64)))]
        public const short gdbSortGeneral = 1033;
        
        [System.Runtime.InteropServices.TypeLibVarAttribute(((short)(64)))]
        public const short gdbSortGreek = 1032;
        
        [System.Runtime.InteropServices.TypeLibVarAttribute(((short)(64)))]
        public const short gdbSortHebrew = 1037;
        
        [System.Runtime.InteropServices.TypeLibVarAttribute(((short)(64)))]
        public const short gdbSortHungarian = 1038;
        
        [System.Runtime.InteropServices.TypeLibVarAttribute(((short)(64)))]
        public const short gdbSortIcelandic = 1039;
        
        [System.Runtime.InteropServices.TypeLibVarAttribute(((short)(64)))]
        public const short gdbSortNorwdan = 1030;
        
        /// <summary>
        /// This member shares 1033 with gdbSortGeneral. In the same way, gdbSortPDXNor shares 1030
        /// with gdbSortNorwdan, and gdbSortPDXSwe shares 1053 with gdbSortSwedFin, so neither name
        /// in a pair can appear as a case label alongside the other in one switch.
        /// </summary>
        [System.Runtime.InteropServices.TypeLibVarAttribute(((short)(64)))]
        public const short gdbSortPDXIntl = 1033;
        
        [System.Runtime.InteropServices.TypeLibVarAttribute(((short)(64)))]
        public const short gdbSortPDXNor = 1030;
        
        [System.Runtime.InteropServices.TypeLibVarAttribute(((short)(64)))]
        public const short gdbSortPDXSwe = 1053;
        
        [System.Runtime.InteropServices.TypeLibVarAttribute(((short)(64)))]
        public const short gdbSortPolish = 1045;
        
        [System.Runtime.InteropServices.TypeLibVarAttribute(((short)(64)))]
        public const short gdbSortSpanish = 1034;
        
        [System.Runtime.InteropServices.TypeLibVarAttribute(((short)(64)))]
        public const short gdbSortSwedFin = 1053;
        
        [System.Runtime.InteropServices.TypeLibVarAttribute(((short)(64)))]
        public const short gdbSortTurkish = 1055;
        
        [System.Runtime.InteropServices.TypeLibVarAttribute(((short)(64)))]
        public const short gdbSortJapanese = 1041;
        
        /// <summary>
        /// 2052 is 0x0804 (8×256 + 4), the LANGID in gdbLangChineseSimplified. It is the second
        /// largest sort code after gdbSortThai (4126).
        /// </summary>
        [System.Runtime.InteropServices.TypeLibVarAttribute(((short)(64)))]
        public const short gdbSortChineseSimplified = 2052;
        
        [System.Runtime.InteropServices.TypeLibVarAttribute(((short)(64)))]
        public const short gdbSortChineseTraditional = 1028;
        
        [System.Runtime.InteropServices.TypeLibVarAttribute(((short)(64)))]
        public const short gdbSortKorean = 1036;
        
        [System.Runtime.InteropServices.TypeLibVarAttribute(((short)(64)))]
        public const short gdbSortThai = 4126;
        
        /// <summary>
        /// -1 marks an undefined sort and is the only negative sort code. The parentheses around it
        /// do not change the value.
        /// </summary>
        [System.Runtime.InteropServices.TypeLibVarAttribute(((short)(64)))]
        public const short gdbSortUndefined = (-1);
        
        /// <summary>
        /// gdbUnknown also equals -1, the same as gdbSortUndefined, so a stored -1 cannot show
        /// which of the two names was meant. These two are the only negative values among all the
        /// short constants.
        /// </summary>
        [System.Runtime.InteropServices.TypeLibVarAttribute(((short)(64)))]
        public const short gdbUnknown = (-1);
    }
}
#pragma warning restore 1591
