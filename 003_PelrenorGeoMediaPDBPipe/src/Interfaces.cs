using System.Runtime.InteropServices;

namespace Pelrenor.GeoMedia.PDBPipe
{
	#region GCS Constant Classes

	/// <summary>
	/// Constants for GCS Geodetic Ellipsoids
	/// </summary>
	[TypeLibType(TypeLibTypeFlags.FHidden)]
	public abstract class GCSEllipsoidConstants
	{
		#region Ellipsoid Constants
		/// <summary>
		/// gdbeUndefined ellipsoid
		/// </summary>
		[TypeLibVar(TypeLibVarFlags.FHidden)]
		public const short gdbeUndefined = 0;
		/// <summary>
		/// gdbeGRS80 ellipsoid
		/// </summary>
		[TypeLibVar(TypeLibVarFlags.FHidden)]
		public const short gdbeGRS80 = 1;
		/// <summary>
		/// gdbeWGS72 ellipsoid
		/// </summary>
		[TypeLibVar(TypeLibVarFlags.FHidden)]
		public const short gdbeWGS72 = 2;
		/// <summary>
		/// gdbeAussyNationalSAmerica69 ellipsoid
		/// </summary>
		[TypeLibVar(TypeLibVarFlags.FHidden)]
        public const short gdbeAussyNationalSAmerica69 = 3;
		/// <summary>
		/// gdbeAustralianNational ellipsoid
		/// </summary>
		[TypeLibVar(TypeLibVarFlags.FHidden)]
        public const short gdbeAustralianNational = 3;
		/// <summary>
		/// gdbeKrassovsky ellipsoid
		/// </summary>
		[TypeLibVar(TypeLibVarFlags.FHidden)]
		public const short gdbeKrassovsky = 4;
		/// <summary>
		/// gdbeInternational ellipsoid
		/// </summary>
		[TypeLibVar(TypeLibVarFlags.FHidden)]
		public const short gdbeInternational = 5;
		/// <summary>
		/// gdbeWGS66 ellipsoid
		/// </summary>
		[TypeLibVar(TypeLibVarFlags.FHidden)]
		public const short gdbeWGS66 = 6;
		/// <summary>
		/// gdbeClark1880 ellipsoid
		/// </summary>
		[TypeLibVar(TypeLibVarFlags.FHidden)]
        public const short gdbeClark1880 = 7;
		/// <summary>
		/// gdbeClark1880NIMA ellipsoid
		/// </summary>
		[TypeLibVar(TypeLibVarFlags.FHidden)]
        public const short gdbeClark1880NIMA = 7;
		/// <summary>
		/// gdbeClarke1880NGA ellipsoid
		/// </summary>
		[TypeLibVar(TypeLibVarFlags.FHidden)]
        public const short gdbeClarke1880NGA = 7;
		/// <summary>
		/// gdbeClark1866 ellipsoid
		/// </summary>
		[TypeLibVar(TypeLibVarFlags.FHidden)]
        public const short gdbeClark1866 = 8;
		/// <summary>
		/// gdbeClarke1866 ellipsoid
		/// </summary>
		[TypeLibVar(TypeLibVarFlags.FHidden)]
		public const short gdbeClarke1866 = 8;
		/// <summary>
		/// gdbeHelmert1906 ellipsoid
		/// </summary>
		[TypeLibVar(TypeLibVarFlags.FHidden)]
		public const short gdbeHelmert1906 = 9;
		/// <summary>
		/// gdbeBessel1841 ellipsoid
		/// </summary>
		[TypeLibVar(TypeLibVarFlags.FHidden)]
		public const short gdbeBessel1841 = 10;
		/// <summary>
		/// gdbeDanish ellipsoid
		/// </summary>
		[TypeLibVar(TypeLibVarFlags.FHidden)]
		public const short gdbeDanish = 11;
		/// <summary>
		/// gdbeStruve ellipsoid
		/// </summary>
		[TypeLibVar(TypeLibVarFlags.FHidden)]
		public const short gdbeStruve = 12;
		/// <summary>
		/// gdbeHough ellipsoid
		/// </summary>
		[TypeLibVar(TypeLibVarFlags.FHidden)]
		public const short gdbeHough = 13;
		/// <summary>
		/// gdbeAiry1830 ellipsoid
		/// </summary>
		[TypeLibVar(TypeLibVarFlags.FHidden)]
        public const short gdbeAiry1830 = 14;
		/// <summary>
		/// gdbeEverest1830 ellipsoid
		/// </summary>
		[TypeLibVar(TypeLibVarFlags.FHidden)]
        public const short gdbeEverest1830 = 15;
		/// <summary>
		/// gdbeEverest1830Adj1937 ellipsoid
		/// </summary>
		[TypeLibVar(TypeLibVarFlags.FHidden)]
        public const short gdbeEverest1830Adj1937 = 15;
		/// <summary>
		/// gdbeModAiry ellipsoid
		/// </summary>
		[TypeLibVar(TypeLibVarFlags.FHidden)]
		public const short gdbeModAiry = 16;
		/// <summary>
		/// gdbeModEverest ellipsoid
		/// </summary>
		[TypeLibVar(TypeLibVarFlags.FHidden)]
        public const short gdbeModEverest = 17;
		/// <summary>
		/// gdbeEverestSingaporeAndWMalaysia1948 ellipsoid
		/// </summary>
		[TypeLibVar(TypeLibVarFlags.FHidden)]
        public const short gdbeEverestSingaporeAndWMalaysia1948 = 17;
		/// <summary>
		/// gdbeFischer1960Mercury ellipsoid
		/// </summary>
		[TypeLibVar(TypeLibVarFlags.FHidden)]
		public const short gdbeFischer1960Mercury = 18;
		/// <summary>
		/// gdbeModFischer1960SA ellipsoid
		/// </summary>
		[TypeLibVar(TypeLibVarFlags.FHidden)]
		public const short gdbeModFischer1960SA = 19;
		/// <summary>
		/// gdbeFischer1968 ellipsoid
		/// </summary>
		[TypeLibVar(TypeLibVarFlags.FHidden)]
		public const short gdbeFischer1968 = 20;
		/// <summary>
		/// gdbeUserDefined ellipsoid
		/// </summary>
		[TypeLibVar(TypeLibVarFlags.FHidden)]
		public const short gdbeUserDefined = 21;
		/// <summary>
		/// gdbeWGS84 ellipsoid
		/// </summary>
		[TypeLibVar(TypeLibVarFlags.FHidden)]
		public const short gdbeWGS84 = 22;
		/// <summary>
		/// gdbeIndoNational1974 ellipsoid
		/// </summary>
		[TypeLibVar(TypeLibVarFlags.FHidden)]
        public const short gdbeIndoNational1974 = 23;
		/// <summary>
		/// gdbeWGS60 ellipsoid
		/// </summary>
		[TypeLibVar(TypeLibVarFlags.FHidden)]
		public const short gdbeWGS60 = 24;
		/// <summary>
		/// gdbeUnitSphere ellipsoid
		/// </summary>
		[TypeLibVar(TypeLibVarFlags.FHidden)]
		public const short gdbeUnitSphere = 25;
		/// <summary>
		/// gdbeEverestBruneiAndEMalaysia ellipsoid
		/// </summary>
		[TypeLibVar(TypeLibVarFlags.FHidden)]
        public const short gdbeEverestBruneiAndEMalaysia = 26;
		/// <summary>
		/// gdbeEverestBruneiAndEMalaysia1967 ellipsoid
		/// </summary>
		[TypeLibVar(TypeLibVarFlags.FHidden)]
        public const short gdbeEverestBruneiAndEMalaysia1967 = 26;
		/// <summary>
		/// gdbeEverestIndia1956 ellipsoid
		/// </summary>
		[TypeLibVar(TypeLibVarFlags.FHidden)]
        public const short gdbeEverestIndia1956 = 27;
		/// <summary>
		/// gdbeEverest1830Def1956And1962 ellipsoid
		/// </summary>
		[TypeLibVar(TypeLibVarFlags.FHidden)]
        public const short gdbeEverest1830Def1956And1962 = 27;
		/// <summary>
		/// gdbeEverest1830Def1956 ellipsoid
		/// </summary>
		[TypeLibVar(TypeLibVarFlags.FHidden)]
        public const short gdbeEverest1830Def1956 = 27;
		/// <summary>
		/// gdbeEverestWMalaysia1969 ellipsoid
		/// </summary>
		[TypeLibVar(TypeLibVarFlags.FHidden)]
        public const short gdbeEverestWMalaysia1969 = 28;
		/// <summary>
		/// gdbeBessel1841Namibia ellipsoid
		/// </summary>
		[TypeLibVar(TypeLibVarFlags.FHidden)]
        public const short gdbeBessel1841Namibia = 29;
		/// <summary>
		/// gdbeEverestPakistan ellipsoid
		/// </summary>
		[TypeLibVar(TypeLibVarFlags.FHidden)]
        public const short gdbeEverestPakistan = 30;
		/// <summary>
		/// gdbeClarke1880IGN ellipsoid
		/// </summary>
		[TypeLibVar(TypeLibVarFlags.FHidden)]
        public const short gdbeClarke1880IGN = 31;
		/// <summary>
		/// gdbeClarke1880Arc ellipsoid
		/// </summary>
		[TypeLibVar(TypeLibVarFlags.FHidden)]
        public const short gdbeClarke1880Arc = 32;
		/// <summary>
		/// gdbeClarke1880Benoit ellipsoid
		/// </summary>
		[TypeLibVar(TypeLibVarFlags.FHidden)]
        public const short gdbeClarke1880Benoit = 33;
		/// <summary>
		/// gdbeClarke1880SGA1922 ellipsoid
		/// </summary>
		[TypeLibVar(TypeLibVarFlags.FHidden)]
        public const short gdbeClarke1880SGA1922 = 34;
		/// <summary>
		/// gdbeAvgTerrestrialSystem1977 ellipsoid
		/// </summary>
		[TypeLibVar(TypeLibVarFlags.FHidden)]
        public const short gdbeAvgTerrestrialSystem1977 = 35;
		/// <summary>
		/// gdbeModifiedBessel ellipsoid
		/// </summary>
		[TypeLibVar(TypeLibVarFlags.FHidden)]
        public const short gdbeModifiedBessel = 36;
		/// <summary>
		/// gdbeClarke1858EPSG ellipsoid
		/// </summary>
		[TypeLibVar(TypeLibVarFlags.FHidden)]
        public const short gdbeClarke1858EPSG = 37;
		/// <summary>
		/// gdbeGEM10C ellipsoid
		/// </summary>
		[TypeLibVar(TypeLibVarFlags.FHidden)]
        public const short gdbeGEM10C = 38;
		/// <summary>
		/// gdbeGRS1967 ellipsoid
		/// </summary>
		[TypeLibVar(TypeLibVarFlags.FHidden)]
        public const short gdbeGRS1967 = 39;
		/// <summary>
		/// gdbeNWL10D ellipsoid
		/// </summary>
		[TypeLibVar(TypeLibVarFlags.FHidden)]
        public const short gdbeNWL10D = 40;
		/// <summary>
		/// gdbeNWL9D ellipsoid
		/// </summary>
		[TypeLibVar(TypeLibVarFlags.FHidden)]
        public const short gdbeNWL9D = 41;
		/// <summary>
		/// gdbeOSU86F ellipsoid
		/// </summary>
		[TypeLibVar(TypeLibVarFlags.FHidden)]
        public const short gdbeOSU86F = 42;
		/// <summary>
		/// gdbeOSU91A ellipsoid
		/// </summary>
		[TypeLibVar(TypeLibVarFlags.FHidden)]
        public const short gdbeOSU91A = 43;
		/// <summary>
		/// gdbePlessis1817 ellipsoid
		/// </summary>
		[TypeLibVar(TypeLibVarFlags.FHidden)]
        public const short gdbePlessis1817 = 44;
		/// <summary>
		/// gdbeStruve1860 ellipsoid
		/// </summary>
		[TypeLibVar(TypeLibVarFlags.FHidden)]
        public const short gdbeStruve1860 = 45;
		/// <summary>
		/// gdbeWarOffice ellipsoid
		/// </summary>
		[TypeLibVar(TypeLibVarFlags.FHidden)]
        public const short gdbeWarOffice = 46;
		/// <summary>
		/// gdbeClarke1880EPSG ellipsoid
		/// </summary>
		[TypeLibVar(TypeLibVarFlags.FHidden)]
        public const short gdbeClarke1880EPSG = 47;
		/// <summary>
		/// gdbeEverest1830Def1975 ellipsoid
		/// </summary>
		[TypeLibVar(TypeLibVarFlags.FHidden)]
        public const short gdbeEverest1830Def1975 = 48;
		/// <summary>
		/// gdbeEverest1830IndianFeet1865 ellipsoid
		/// </summary>
		[TypeLibVar(TypeLibVarFlags.FHidden)]
        public const short gdbeEverest1830IndianFeet1865 = 49;
		/// <summary>
		/// gdbeSouthAmerican1969 ellipsoid
		/// </summary>
		[TypeLibVar(TypeLibVarFlags.FHidden)]
        public const short gdbeSouthAmerican1969 = 50;
		/// <summary>
		/// gdbeGRS1967Rounded ellipsoid
		/// </summary>
		[TypeLibVar(TypeLibVarFlags.FHidden)]
        public const short gdbeGRS1967Rounded = 51;
		/// <summary>
		/// gdbeEverest1830Def1962 ellipsoid
		/// </summary>
		[TypeLibVar(TypeLibVarFlags.FHidden)]
        public const short gdbeEverest1830Def1962 = 52;
		#endregion Ellipsoid Constants
	}

	/// <summary>
	/// Constants for GCS General Perspective Ang Orientation Proj Plane
	/// </summary>
	[TypeLibType(TypeLibTypeFlags.FHidden)]
	public abstract class GCSGeneralPerspectiveAngOrientationProjPlaneConstants
	{
		#region General Perspective Ang Orientation Proj Plane Constants
		/// <summary>
		/// gdbgpaoppByRotations general perspective ang orientation proj plane
		/// </summary>
		[TypeLibVar(TypeLibVarFlags.FHidden)]
		public const short gdbgpaoppByRotations = 0;
		/// <summary>
		/// gdbgpaoppByTiltSwingAzimuth general perspective ang orientation proj plane
		/// </summary>
		[TypeLibVar(TypeLibVarFlags.FHidden)]
		public const short gdbgpaoppByTiltSwingAzimuth = 1;
		#endregion General Perspective Ang Orientation Proj Plane Constants
	}

	/// <summary>
	/// Constants for GCS General Perspective Loc Proj Plane
	/// </summary>
	[TypeLibType(TypeLibTypeFlags.FHidden)]
	public abstract class GCSGeneralPerspectiveLocProjPlaneConstants
	{
		#region General Perspective Loc Proj Plane Constants
		/// <summary>
		/// gdbgplppByHeightAboveEllipAtNadir general perspective loc proj plane
		/// </summary>
		[TypeLibVar(TypeLibVarFlags.FHidden)]
		public const short gdbgplppByHeightAboveEllipAtNadir = 0;
		/// <summary>
		/// gdbgplppByFocalLength general perspective loc proj plane
		/// </summary>
		[TypeLibVar(TypeLibVarFlags.FHidden)]
		public const short gdbgplppByFocalLength = 1;
		#endregion General Perspective Loc Proj Plane Constants
	}

	/// <summary>
	/// Constants for GCS General Perspective Ref Coord Sys
	/// </summary>
	[TypeLibType(TypeLibTypeFlags.FHidden)]
	public abstract class GCSGeneralPerspectiveRefCoordSysConstants
	{
		#region General Perspective Ref Coord Sys Constants
		/// <summary>
		/// gdbgprcsByGeographic general perspective ref coord sys
		/// </summary>
		[TypeLibVar(TypeLibVarFlags.FHidden)]
		public const short gdbgprcsByGeographic = 0;
		/// <summary>
		/// gdbgprcsByGeocentric general perspective ref coord sys
		/// </summary>
		[TypeLibVar(TypeLibVarFlags.FHidden)]
		public const short gdbgprcsByGeocentric = 1;
		/// <summary>
		/// gdbgprcsByLocalHorizon general perspective ref coord sys
		/// </summary>
		[TypeLibVar(TypeLibVarFlags.FHidden)]
		public const short gdbgprcsByLocalHorizon = 2;
		#endregion General Perspective Ref Coord Sys Constants
	}
	#endregion GCS Constant Classes
}
