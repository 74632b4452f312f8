using System;
using System.Runtime.InteropServices;

namespace Pelrenor.GeoMedia.PClient
{
	/// <summary>
	/// ComImport with FDual means early-bound calls go through the vtable, so slots follow
	/// declaration order; reordering or inserting members moves every later slot and calls the
	/// wrong engine method.
	/// </summary>
	[System.Runtime.InteropServices.ComImport()]
	[System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FHidden | System.Runtime.InteropServices.TypeLibTypeFlags.FDual | System.Runtime.InteropServices.TypeLibTypeFlags.FNonExtensible | System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
	[System.Runtime.InteropServices.GuidAttribute("31EEDD50-D411-11CF-A1A0-08003601D502")]
	public interface DGMMeasurementService
	{
        /// <summary>
        /// 1610743808 is 0x60020000, the same base as the hex ids further down. Getter and setter
        /// share one DispId, so it must stay equal on both accessors and the property.
        /// </summary>
        [DispId(1610743808)]
        Pelrenor.GeoMedia.PCSS.CoordSystem CoordSystem
        {
            [System.Runtime.InteropServices.DispIdAttribute(1610743808)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
            get;
            
            [System.Runtime.InteropServices.DispIdAttribute(1610743808)]
            [param: System.Runtime.InteropServices.In]
            [param: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
            set;
        }

        /// <summary>
        /// The geometry travels as a plain IDispatch object, so no managed type checks what is
        /// assigned; the engine sees whatever object is passed.
        /// </summary>
        [DispId(1610743810)]
        object Geometry
        {
            [System.Runtime.InteropServices.DispIdAttribute(1610743810)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.IDispatch)]
            get;
		
            [System.Runtime.InteropServices.DispIdAttribute(1610743810)]
            [param: System.Runtime.InteropServices.In]
            [param: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.IDispatch)]
            set;
        }
        /// <summary>
        /// The enum crosses as its integer value, so its members must keep the numbers the engine
        /// expects.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743812)]
        Pelrenor.GeoMedia.PCSS.CSSReferenceSpaceConstants ReferenceSpace
        {
            
            [System.Runtime.InteropServices.DispIdAttribute(1610743812)]
            get;
            
            [System.Runtime.InteropServices.DispIdAttribute(1610743812)]
            [param: System.Runtime.InteropServices.In]
            set;
        }
        /// <summary>
        /// Length, Area and Perimeter are get-only; they are read from the engine after
        /// CoordSystem, Geometry and ReferenceSpace are assigned.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743814)]
        double Length
        {
            [System.Runtime.InteropServices.DispIdAttribute(1610743814)]
            get;
        }
        [System.Runtime.InteropServices.DispIdAttribute(1610743815)]
        double Area
        {
            [System.Runtime.InteropServices.DispIdAttribute(1610743815)]
            get;
        }
        [System.Runtime.InteropServices.DispIdAttribute(1610743816)]
        double Perimeter
        {
            [System.Runtime.InteropServices.DispIdAttribute(1610743816)]
            get;
        }
        
        /// <summary>
        /// FHidden only hides the method from browsers of the type library; managed callers can
        /// still call it.
        /// </summary>
        [System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FHidden)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743817)]
        void ComputePartialLength(
            [System.Runtime.InteropServices.In, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] 
                Pelrenor.GeoMedia.PBasic.point Point1, 
                [System.Runtime.InteropServices.In, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] Pelrenor.GeoMedia.PBasic.point Point2,
                out double PartialLength);
        [System.Runtime.InteropServices.DispIdAttribute(1610743818)]
        double ForwardAzimuth
        {
            [System.Runtime.InteropServices.DispIdAttribute(1610743818)]
            get;
        }
        [System.Runtime.InteropServices.DispIdAttribute(1610743819)]
        double BackAzimuth
        {
            [System.Runtime.InteropServices.DispIdAttribute(1610743819)]
            get;
        }
        
        /// <summary>
        /// The generated point is created by the engine and handed back through the out parameter.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743820)]
        void PointFromDistanceAndAzimuth(
            [System.Runtime.InteropServices.In] double Distance, 
            [System.Runtime.InteropServices.In] double Azimuth,
            [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] out Pelrenor.GeoMedia.PBasic.point GeneratedPoint);
    }
	
    #region Geometry

    /// <summary>
    /// Members are listed in DispId order, from 0x60020004 to 0x6002001A; keeping that order keeps
    /// the vtable slots matching the ids.
    /// </summary>
    [ComImport]
	[Guid("D09BE9B0-C8CA-11D1-A256-0060973831CE"), TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable)]
	public interface DGMGeometryConstructionService
	{
		/// <summary>
		/// Each Begin method has a matching End method declared further down.
		/// </summary>
		[DispId(0x60020004)]
		void BeginCollection();
		[DispId(0x60020005)]
		void BeginCompositePolyline();
		[DispId(0x60020006)]
		void BeginCompositePolygon();
		[DispId(0x60020007)]
		void BeginBoundary();
		[DispId(0x60020008)]
		void BeginPolyline();
		[DispId(0x60020009)]
		void BeginPolygon();
		[DispId(0x6002000A)]
		void EndCollection();
		[DispId(0x6002000B)]
		void EndCompositePolyline();
		[DispId(0x6002000C)]
		void EndCompositePolygon();
		[DispId(0x6002000D)]
		void EndBoundary();
		[DispId(0x6002000E)]
		void EndPolyline();
		[DispId(0x6002000F)]
		void EndPolygon();
		/// <summary>
		/// UnmanagedType.Struct marshals each object as a VARIANT, so coordinates and flags cross
		/// as variants rather than typed arrays. flag3D is Optional; a caller that omits it passes
		/// a missing-value variant.
		/// </summary>
		[DispId(0x60020010)]
		void AddPoint([In, MarshalAs(UnmanagedType.Struct)] object origin, [In, Optional, MarshalAs(UnmanagedType.Struct)] object flag3D);
		[DispId(0x60020011)]
		void AddOrientedPoint([In, MarshalAs(UnmanagedType.Struct)] object origin, [In, Optional, MarshalAs(UnmanagedType.Struct)] object orientation, [In, Optional, MarshalAs(UnmanagedType.Struct)] object flag3D);
		/// <summary>
		/// rotation, alignment and textFormat are plain values; only origin, normal and flag3D
		/// travel as variants.
		/// </summary>
		[DispId(0x60020012)]
		void AddTextPoint([In, MarshalAs(UnmanagedType.Struct)] object origin, [In, MarshalAs(UnmanagedType.Struct)] object normal, [In] double rotation, [In] int alignment, [In] int textFormat, [In, MarshalAs(UnmanagedType.BStr)] string text, [In, Optional, MarshalAs(UnmanagedType.Struct)] object flag3D);
		[DispId(0x60020013)]
		void AddLine([In, MarshalAs(UnmanagedType.Struct)] object start, [In, MarshalAs(UnmanagedType.Struct)] object end, [In, Optional, MarshalAs(UnmanagedType.Struct)] object flag3D);
		/// <summary>
		/// greaterThanPi crosses as a bool and picks which of the two arcs between start and end is
		/// built.
		/// </summary>
		[DispId(0x60020014)]
		void AddArc([In, MarshalAs(UnmanagedType.Struct)] object start, [In, MarshalAs(UnmanagedType.Struct)] object end, [In, MarshalAs(UnmanagedType.Struct)] object normal, [In] double radius, [In] bool greaterThanPi, [In, Optional, MarshalAs(UnmanagedType.Struct)] object flag3D);
		/// <summary>
		/// numPoints is passed beside the points variant as a separate count, so the two must
		/// agree.
		/// </summary>
		[DispId(0x60020015)]
		void AddPolyline([In] int numPoints, [In, MarshalAs(UnmanagedType.Struct)] object points, [In, Optional, MarshalAs(UnmanagedType.Struct)] object flag3D);
		[DispId(0x60020016)]
		void AddPolygon([In] int numPoints, [In, MarshalAs(UnmanagedType.Struct)] object points, [In, Optional, MarshalAs(UnmanagedType.Struct)] object flag3D);
		[DispId(0x60020017)]
		void AddRectangle([In, MarshalAs(UnmanagedType.Struct)] object origin, [In, MarshalAs(UnmanagedType.Struct)] object normal, [In] double rotation, [In] double width, [In] double height, [In, Optional, MarshalAs(UnmanagedType.Struct)] object flag3D);
		[DispId(0x60020018)]
		void AddVertices([In] int numPoints, [In, MarshalAs(UnmanagedType.Struct)] object points, [In, Optional, MarshalAs(UnmanagedType.Struct)] object flag3D);
		/// <summary>
		/// The geometry is passed as IDispatch, like the Geometry property of the measurement
		/// service.
		/// </summary>
		[DispId(0x60020019)]
		void AddGeometry([In, MarshalAs(UnmanagedType.IDispatch)] object Geometry);
		[DispId(0x6002001A)]
		void Clear();
	}

#if false // DGMGeometryStorageService stands twice: the built copy is PClient_GeometryEditAndStorageServices.cs's, beside GeometryStorageService and its class
	/// <summary>
	/// Ids start at 0x60020000 and run in declaration order; the same rule on slot order applies
	/// here.
	/// </summary>
	[ComImport]
	[Guid("F88CDD90-C629-11CF-ABF4-08003601B769"), TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable)]
	public interface DGMGeometryStorageService
	{
		/// <summary>
		/// The target field is passed as the GField interface and the geometry as IDispatch.
		/// </summary>
		[DispId(0x60020000)]
		void SetGeometry([In, MarshalAs(UnmanagedType.Interface)] GField field, [In, MarshalAs(UnmanagedType.IDispatch)] object Geometry);
		
		[DispId(0x60020001)]
		void GetGeometry([In, MarshalAs(UnmanagedType.Interface)] GField field, [MarshalAs(UnmanagedType.IDispatch)] out object Geometry);
		
		/// <summary>
		/// The chunk is a VARIANT both ways, so its storage form is whatever the engine places in
		/// the variant.
		/// </summary>
		[DispId(0x60020002)]
		void StorageToGeometry([In, MarshalAs(UnmanagedType.Struct)] object chunk, [MarshalAs(UnmanagedType.IDispatch)] out object Geometry);
		
		/// <summary>
		/// GeometryToStorage is the reverse of StorageToGeometry and returns the chunk through the
		/// out parameter.
		/// </summary>
		[DispId(0x60020003)]
		void GeometryToStorage([In, MarshalAs(UnmanagedType.IDispatch)] object Geometry, [MarshalAs(UnmanagedType.Struct)] out object chunk);
	}
#endif

	#endregion Geometry
    
    #region DIConnectionsEvents

	/// <summary>
	/// These delegates are ComVisible(false): managed handlers for the engine's connection events,
	/// not types exported to COM. After handlers get the connection as IDispatch plus a canceled
	/// flag.
	/// </summary>
	[System.Runtime.InteropServices.ComVisibleAttribute(false)]
	public delegate void DGMConnectionsEvents_AfterAppendEventHandler([System.Runtime.InteropServices.In, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.IDispatch)] object pConnection,
					   [System.Runtime.InteropServices.In] bool canceled);

	[System.Runtime.InteropServices.ComVisibleAttribute(false)]
	public delegate void DGMConnectionsEvents_AfterConnectEventHandler([System.Runtime.InteropServices.In, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.IDispatch)] object pConnection,
					    [System.Runtime.InteropServices.In] bool canceled);

	[System.Runtime.InteropServices.ComVisibleAttribute(false)]
	public delegate void DGMConnectionsEvents_AfterDeleteEventHandler([System.Runtime.InteropServices.In, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.IDispatch)] object pConnection,
					   [System.Runtime.InteropServices.In] bool canceled);

	[System.Runtime.InteropServices.ComVisibleAttribute(false)]
	public delegate void DGMConnectionsEvents_AfterDisconnectEventHandler([System.Runtime.InteropServices.In, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.IDispatch)] object pConnection,
						   [System.Runtime.InteropServices.In] bool canceled);

	[System.Runtime.InteropServices.ComVisibleAttribute(false)]
	public delegate void DGMConnectionsEvents_AfterRemoveEventHandler([System.Runtime.InteropServices.In, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.IDispatch)] object pConnection,
					   [System.Runtime.InteropServices.In] bool canceled);

	/// <summary>
	/// BeforeAdd is the one handler that gets a name as a BSTR string instead of a connection
	/// object.
	/// </summary>
	[System.Runtime.InteropServices.ComVisibleAttribute(false)]
	public delegate void DGMConnectionsEvents_BeforeAddEventHandler([System.Runtime.InteropServices.In, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string ConnectionName,
					     out bool cancel);

	/// <summary>
	/// Each Before handler must assign cancel before it returns, since C# requires every out
	/// parameter to be set.
	/// </summary>
	[System.Runtime.InteropServices.ComVisibleAttribute(false)]
	public delegate void DGMConnectionsEvents_BeforeAppendEventHandler([System.Runtime.InteropServices.In, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.IDispatch)] object pConnection,
					     out bool cancel);

	[System.Runtime.InteropServices.ComVisibleAttribute(false)]
	public delegate void DGMConnectionsEvents_BeforeConnectEventHandler([System.Runtime.InteropServices.In, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.IDispatch)] object pConnection,
						out bool cancel);

	[System.Runtime.InteropServices.ComVisibleAttribute(false)]
	public delegate void DGMConnectionsEvents_BeforeDeleteEventHandler([System.Runtime.InteropServices.In, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.IDispatch)] object pConnection,
						out bool cancel);

	[System.Runtime.InteropServices.ComVisibleAttribute(false)]
	public delegate void DGMConnectionsEvents_BeforeDisconnectEventHandler([System.Runtime.InteropServices.In, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.IDispatch)] object pConnection,
						   out bool cancel);

	[System.Runtime.InteropServices.ComVisibleAttribute(false)]
	public delegate void DGMConnectionsEvents_BeforeRemoveEventHandler([System.Runtime.InteropServices.In, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.IDispatch)] object pConnection,
						out bool cancel);

    #endregion DIConnectionsEvents


    /// <summary>
    /// The GUID is what the runtime uses in QueryInterface, so it must not change.
    /// </summary>
    [System.Runtime.InteropServices.ComImport()]
	[System.Runtime.InteropServices.GuidAttribute("AD7A78A5-77CF-49B2-99BD-F97F33180C98")]
	[System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FHidden | System.Runtime.InteropServices.TypeLibTypeFlags.FDual | System.Runtime.InteropServices.TypeLibTypeFlags.FNonExtensible | System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
	public interface DGMMeasurementService2 : DGMMeasurementService
	{
		[System.Runtime.InteropServices.DispIdAttribute(1610743808)]
		new Pelrenor.GeoMedia.PCSS.CoordSystem CoordSystem
		{
			[System.Runtime.InteropServices.DispIdAttribute(1610743808)]
			[return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
			get;
			[System.Runtime.InteropServices.DispIdAttribute(1610743808)]
			[param: System.Runtime.InteropServices.In]
			[param: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
			set;
		}
		[System.Runtime.InteropServices.DispIdAttribute(1610743810)]
		new object Geometry
		{
			[System.Runtime.InteropServices.DispIdAttribute(1610743810)]
			[return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.IDispatch)]
			get;
			[System.Runtime.InteropServices.DispIdAttribute(1610743810)]
			[param: System.Runtime.InteropServices.In]
			[param: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.IDispatch)]
			set;
		}
		[System.Runtime.InteropServices.DispIdAttribute(1610743812)]
		new Pelrenor.GeoMedia.PCSS.CSSReferenceSpaceConstants ReferenceSpace
		{
			[System.Runtime.InteropServices.DispIdAttribute(1610743812)]
			get;
			[System.Runtime.InteropServices.DispIdAttribute(1610743812)]
			[param: System.Runtime.InteropServices.In]
			set;
		}
		[System.Runtime.InteropServices.DispIdAttribute(1610743814)]
		new double Length
		{
			[System.Runtime.InteropServices.DispIdAttribute(1610743814)]
			get;
		}
		[System.Runtime.InteropServices.DispIdAttribute(1610743815)]
		new double Area
		{
			[System.Runtime.InteropServices.DispIdAttribute(1610743815)]
			get;
		}
		[System.Runtime.InteropServices.DispIdAttribute(1610743816)]
		new double Perimeter
		{
			[System.Runtime.InteropServices.DispIdAttribute(1610743816)]
			get;
		}

		/// <summary>
		/// The new modifier hides the base declaration of the same name; the DispId equals the
		/// base's, so a late-bound call reaches the same engine member through either interface.
		/// </summary>
		[System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FHidden)]
		[System.Runtime.InteropServices.DispIdAttribute(1610743817)]
		new void ComputePartialLength([System.Runtime.InteropServices.In] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] Pelrenor.GeoMedia.PBasic.point Point1,
											 [System.Runtime.InteropServices.In] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] Pelrenor.GeoMedia.PBasic.point Point2,
											 out double PartialLength);
		
		[System.Runtime.InteropServices.DispIdAttribute(1610743818)]
		new double ForwardAzimuth
		{
			[System.Runtime.InteropServices.DispIdAttribute(1610743818)]
			get;
		}
		[System.Runtime.InteropServices.DispIdAttribute(1610743819)]
		new double BackAzimuth
		{
			[System.Runtime.InteropServices.DispIdAttribute(1610743819)]
			get;
		}

		/// <summary>
		/// The DispId matches the base PointFromDistanceAndAzimuth, so both declarations dispatch
		/// to one engine member.
		/// </summary>
		[System.Runtime.InteropServices.DispIdAttribute(1610743820)]
		new void PointFromDistanceAndAzimuth([System.Runtime.InteropServices.In] double Distance,
													[System.Runtime.InteropServices.In] double Azimuth,
													[System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] 
														out Pelrenor.GeoMedia.PBasic.point GeneratedPoint);
	}
}
