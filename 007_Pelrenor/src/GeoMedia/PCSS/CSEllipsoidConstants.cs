/*
 * Numbers the ellipsoids used by the coordinate system COM library with values 0 to 52, each of
 * them used, and several values carry more than one name. In each group of aliases, the names
 * marked with TypeLibVar flag 64 (FHidden) are hidden from type library browsers and exactly one
 * unhidden name remains. Both spellings compile and compare equal. Because C# looks names up by
 * value, turning 7 or 27 into a string may give any of its names.
 */
#pragma warning disable 1591

namespace Pelrenor.GeoMedia.PCSS
{
    [global::System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Naming", "CA1707:IdentifiersShouldNotContainUnderscores", Justification = "Used for GeoMedia interoperability.")]
    public enum CSEllipsoidConstants
    {
        /// <summary>
        /// Zero is undefined, so an unset field of this enum means no ellipsoid was chosen.
        /// </summary>
        cseUndefined = 0,
        cseGRS80 = 1,
        cseWGS72 = 2,
        [global::System.Runtime.InteropServices.TypeLibVar((short)64)]
        cseAussyNatSAmer69 = 3,
        cseAustralianNational = 3,
        cseKrassovsky = 4,
        cseInternational = 5,
        cseWGS66 = 6,
        /// <summary>
        /// Three names share 7, and the unhidden cseClarke1880NGA is the one browsers show.
        /// </summary>
        [global::System.Runtime.InteropServices.TypeLibVar((short)64)]
        cseClark1880 = 7,
        [global::System.Runtime.InteropServices.TypeLibVar((short)64)]
        cseClark1880NIMA = 7,
        cseClarke1880NGA = 7,
        [global::System.Runtime.InteropServices.TypeLibVar((short)64)]
        cseClark1866 = 8,
        cseClarke1866 = 8,
        cseHelmert1906 = 9,
        cseBessel1841 = 10,
        cseDanish = 11,
        cseStruve = 12,
        cseHough = 13,
        cseAiry1830 = 14,
        [global::System.Runtime.InteropServices.TypeLibVar((short)64)]
        cseEverest1830 = 15,
        cseEverest1830Adj1937 = 15,
        cseModAiry = 16,
        [global::System.Runtime.InteropServices.TypeLibVar((short)64)]
        cseModEverest = 17,
        cseEverestSingaporeAndWMalaysia1948 = 17,
        cseFischer1960Mercury = 18,
        cseModFischer1960SA = 19,
        cseFischer1968 = 20,
        /// <summary>
        /// cseUserDefined sits at 21 among the named ellipsoids, so it is one value like the rest,
        /// not a marker at the end of the range.
        /// </summary>
        cseUserDefined = 21,
        cseWGS84 = 22,
        cseIndoNational1974 = 23,
        cseWGS60 = 24,
        cseUnitSphere = 25,
        [global::System.Runtime.InteropServices.TypeLibVar((short)64)]
        cseEverestBruneiAndEMalaysia = 26,
        cseEverestBruneiAndEMalaysia1967 = 26,
        [global::System.Runtime.InteropServices.TypeLibVar((short)64)]
        cseEverestIndia1956 = 27,
        /// <summary>
        /// Three names again share 27; cseEverest1830Def1956 is the visible one.
        /// </summary>
        [global::System.Runtime.InteropServices.TypeLibVar((short)64)]
        cseEverest1830Def1956And1962 = 27,
        cseEverest1830Def1956 = 27,
        cseEverestWMalaysia1969 = 28,
        cseBessel1841Namibia = 29,
        cseEverestPakistan = 30,
        cseClarke1880IGN = 31,
        cseClarke1880Arc = 32,
        cseClarke1880Benoit = 33,
        cseClarke1880SGA1922 = 34,
        cseAvgTerrestrialSystem1977 = 35,
        cseModifiedBessel = 36,
        cseClarke1858EPSG = 37,
        cseGEM10C = 38,
        cseGRS1967 = 39,
        cseNWL10D = 40,
        cseNWL9D = 41,
        cseOSU86F = 42,
        cseOSU91A = 43,
        csePlessis1817 = 44,
        cseStruve1860 = 45,
        cseWarOffice = 46,
        cseClarke1880EPSG = 47,
        cseEverest1830Def1975 = 48,
        cseEverest1830IndianFeet1865 = 49,
        cseSouthAmerican1969 = 50,
        cseGRS1967Rounded = 51,
        cseEverest1830Def1962 = 52
    }
}
