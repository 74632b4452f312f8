namespace Pelrenor.GeoMedia.PClient
{
	using System.Runtime.CompilerServices;
	using System.Runtime.InteropServices;

	/// <summary>
	/// The GeometryEditService is not called by the IGMLineEditor. It is only
	/// used by PC controls to support editing of geometries.
	///              Related topics: Using the GMLineEditor.
	/// </summary>
	[GuidAttribute("24BD4000-F12A-11CF-AC01-08003601B769"), CoClass(typeof(GeometryEditServiceClass)), ComImport]
	public interface GeometryEditService : _DGMGeometryEditService
	{
	}

	/// <summary>
	/// Methods are declared in the vtable order of the dual interface, which the DispIds give
	/// (0x60020000 plus the slot).
	/// Early-bound callers reach each method by its slot in this declaration order, so moving,
	/// adding or removing a member shifts every later slot. Late-bound callers go by the DispId, so
	/// each DispId must also stay as it is. Because this interface is not marked PreserveSig, a
	/// failing HRESULT from any member is raised as a COMException. Parameters marshalled as Struct
	/// travel as VARIANTs. When an Optional parameter is left out in C#, Type.Missing is passed in
	/// its place.
	/// </summary>
	[GuidAttribute("E9A18100-C8FF-11CF-AB36-08003601B769"), InterfaceType(ComInterfaceType.InterfaceIsDual), ComImport]
	public interface _DGMGeometryEditService
	{
		#region Methods.

		#region AppendGeometry Method 

		/// <summary>
		/// Used to add a geometry to the GeometryEdit Service. The geometry is displayed underneath a feedback layer.
		/// On Mouse Up, this geometry under this feedback layer is used to update the database.
		/// </summary>
		[DispId(1610743811)]
		int AppendGeometry([In, MarshalAs(UnmanagedType.IDispatch)]  object Geometry, [In, MarshalAs(UnmanagedType.IDispatch)]  object geometryStyle, [In, Optional, MarshalAs(UnmanagedType.Struct)]  object keyPointStyle);

		#endregion

		#region GetGeometry Method 

		/// <summary>
		/// The GetGeometry method gets the geometry object corresponding to the key.
		/// </summary>
		[DispId(1610743812)]
		[return: MarshalAs(UnmanagedType.IDispatch)]
		object GetGeometry([In] int index);
		#endregion

		#region RemoveGeometry Method 

		/// <summary>
		/// The RemoveGeometry method removes a geometry from a GeometryEditService.
		/// </summary>
		[DispId(1610743813)]
		void RemoveGeometry([In, MarshalAs(UnmanagedType.Struct)]  object Item);
		#endregion

		#region RemoveAllGeometries Method 

		/// <summary>
		/// Removes all geometries (items) from the service.
		/// </summary>
		[DispId(1610743814)]
		void RemoveAllGeometries();
		#endregion

		#region BeginMove Method 

		/// <summary>
		/// This is the first method call in the sequence of a "move geometry" event.  
		/// Use this method to register the starting location of the move.
		/// </summary>
		[DispId(1610743815)]
		void BeginMove([In, MarshalAs(UnmanagedType.Interface)]  Pelrenor.GeoMedia.PBasic.point point);

		#endregion

		#region Move Method 

		/// <summary>
		/// This method is called repeatedly in a "move geometry" event, every time the mouse moves.  
		/// This method updates the geometry's feedback display.
		/// </summary>
		[DispId(1610743816)]
		void Move([In, MarshalAs(UnmanagedType.Interface)]  Pelrenor.GeoMedia.PBasic.point point);

		#endregion

		#region EndMove Method 

		/// <summary>
		/// This method is called when the "move geometry" event is complete for one item.  The final 
		/// location should be provided.
		/// </summary>
		[DispId(1610743817)]
		void EndMove([In, MarshalAs(UnmanagedType.Interface)]  Pelrenor.GeoMedia.PBasic.point point);

		#endregion

		#region CancelMove Method 

		/// <summary>
		/// This method cancels the "move geometry" operation. The originally
		/// cached geometry is now shown in the view indications.
		/// </summary>
		[DispId(1610743818)]
		void CancelMove();
		#endregion

		#region SelectKeypoint Method 

		/// <summary>
		/// This optionally lets you set the style of the keypoint.  The keypoint style has a type, size, color, width, 
		/// fill flag and fill color.  The style type can be "Small Box", "Medium Box", "Large Box", "Diamond", 
		/// "X - Cross", "Crosshair", "Cross" or "Dot"  
		/// </summary>
		[DispId(1610743819)]
		void SelectKeypoint([In, MarshalAs(UnmanagedType.Struct)]  object Item, [In] int keypoint, [In, Optional, MarshalAs(UnmanagedType.Struct)]  object keyPointStyle);
		#endregion

		#region SelectAllKeypoints Method 

		/// <summary>
		/// Specifies that all keypoints will be selected when calling SelectAllKeypoints. If keyPointStyle is
		/// specified in the SelectAllKeypoints method, the style of the keypoints is also updated.
		/// </summary>
		[DispId(1610743820)]
		void SelectAllKeypoints([In, MarshalAs(UnmanagedType.Struct)]  object Item, [In, Optional, MarshalAs(UnmanagedType.Struct)]  object keyPointStyle);
		#endregion

		#region UnSelectKeypoint Method 

		/// <summary>
		/// Use this method to unselect the nth keypoint.
		/// </summary>
		[DispId(1610743821)]
		void UnSelectKeypoint([In, MarshalAs(UnmanagedType.Struct)]  object Item, [In] int keypoint);

		#endregion

		#region UnSelectAllKeypoints Method 

		/// <summary>
		/// Unselects all keypoints
		/// </summary>
		[DispId(1610743822)]
		void UnSelectAllKeypoints([In, MarshalAs(UnmanagedType.Struct)]  object Item);

		#endregion

		#region SetKeypointStyle Method 

		/// <summary>
		/// This sets the style of the keypoint.  The keypoint style has a type, size, color, width, 
		/// fill flag and fill color.  The style type can be "Small Box", "Medium Box", "Large Box", "Diamond", 
		/// "X - Cross", "Crosshair", "Cross" or "Dot" 
		/// </summary>
		[DispId(1610743823)]
		void SetKeypointStyle([In, MarshalAs(UnmanagedType.Struct)]  object Item, [In] int keypointType, [In, MarshalAs(UnmanagedType.Struct)]  object style);
		#endregion

		#region IsKeypointSelected Method 

		/// <summary>
		/// Returns True if the keypoint is selected
		/// </summary>
		[DispId(1610743824)]
		bool IsKeypointSelected([In, MarshalAs(UnmanagedType.Struct)]  object Item, [In] int keypoint);
		#endregion

		#region IsEditable Method 

		/// <summary>
		/// The IsEditable method is used to determine if a particular item
		/// can be edited.
		/// </summary>
		[DispId(1610743825)]
		bool IsEditable([In, MarshalAs(UnmanagedType.Struct)]  object Item, [In] short action);
		#endregion

		#region InsertVertexBefore Method 

		/// <summary>
		/// This will insert a vertex before the specified vertex.  A view indication of 
		/// the geometry is updated.  The geometry itself is not updated until SetGeometry is called.
		/// </summary>
		[DispId(1610743826)]
		void InsertVertexBefore([In, MarshalAs(UnmanagedType.Struct)]  object Item, [In] int vertex, [In, MarshalAs(UnmanagedType.Interface)]  Pelrenor.GeoMedia.PBasic.point point);
		#endregion

		#region InsertVertexAfter Method 

		/// <summary>
		/// This will insert a vertex after the specified vertex.  A view indication of 
		/// the geometry is updated.  The geometry itself is not updated until SetGeometry is called.
		/// </summary>
		[DispId(1610743827)]
		void InsertVertexAfter([In, MarshalAs(UnmanagedType.Struct)]  object Item, [In] int vertex, [In, MarshalAs(UnmanagedType.Interface)]  Pelrenor.GeoMedia.PBasic.point point);
		#endregion

		#region DeleteVertex Method 

		/// <summary>
		/// This will remove a vertex.  A view indication of the geometry is updated.
		/// The geometry itself is not updated until SetGeometry is called.
		/// </summary>
		[DispId(1610743828)]
		void DeleteVertex([In, MarshalAs(UnmanagedType.Struct)]  object Item, [In] int vertex);
		#endregion

		#region DeleteSelectedVertices Method 

		/// <summary>
		/// This will remove all selected vertices.  A view indication of the geometry is updated.
		/// The geometry itself is not updated until SetGeometry is called.
		/// </summary>
		[DispId(1610743829)]
		void DeleteSelectedVertices([In, MarshalAs(UnmanagedType.Struct)]  object Item);
		#endregion

		#region BeginRotate Method 

		/// <summary>
		/// This is the first method call in the sequence of a "rotate geometry" event.  
		/// Use this method to register location of the first rotate point and the point
		/// that the geometry will be rotated around.
		/// </summary>
		[DispId(1610743830)]
		void BeginRotate([In, MarshalAs(UnmanagedType.Interface)]  Pelrenor.GeoMedia.PBasic.point point, [In, MarshalAs(UnmanagedType.Interface)]  Pelrenor.GeoMedia.PBasic.point origin);
		#endregion

		#region Rotate Method 

		/// <summary>
		/// This method is called repeatedly in a "rotate geometry" event, every time the mouse moves.  
		/// This method updates the geometry's feedback display.
		/// </summary>
		[DispId(1610743831)]
		void Rotate([In, MarshalAs(UnmanagedType.Interface)]  Pelrenor.GeoMedia.PBasic.point point);
		#endregion

		#region EndRotate Method 

		/// <summary>
		/// This method is called when the "rotate geometry" event is complete for one item.  The final 
		/// location of the rotate point should be provided.
		/// </summary>
		[DispId(1610743832)]
		void EndRotate([In, MarshalAs(UnmanagedType.Interface)]  Pelrenor.GeoMedia.PBasic.point point);
		#endregion

		#region CancelRotate Method 
        
		/// <summary>
		/// This method cancels the "rotate geometry" operation and the originally
		/// cached geometry is now shown in the view indications.
		/// </summary>
		[DispId(1610743833)]
		void CancelRotate();

		#endregion

		#region keypointType Method 

		/// <summary>
		/// Returns the type of the keypoint
		/// </summary>
		[DispId(1610743834)]
		int keypointType([In, MarshalAs(UnmanagedType.Struct)]  object Item, [In] int keypoint);

		#endregion

		#region AddMapView Method 

		/// <summary>
		/// This method is used with the PC services, as well as in the geometry service, to associate the service with a particular view.  
		/// If there are multiple views open when a geometry edit service is created, its overlay will be displayed in all views. 
		/// To prevent this from happening, you should call this method immediately after building a service and before calling any other service methods. 
		/// </summary>
		[DispId(1610743835)]
		void AddMapView([In, MarshalAs(UnmanagedType.IDispatch)]  object newValue);

		#endregion

		#region RemoveMapView Method 

		/// <summary>
		/// Use this to remove a map view from this service.  
		/// It should be called after AddMapView and before you call any other service methods.
		/// </summary>
		[DispId(1610743836)]
		void RemoveMapView([In, MarshalAs(UnmanagedType.IDispatch)]  object newValue);

		#endregion

		#endregion
	}

	/// <summary>
	/// This class shares its GUID with the GeometryEditService interface above, and that GUID is
	/// the CLSID used to create the COM object. The class has no managed body: every extern
	/// InternalCall member is routed by the runtime to the COM object. Its own declaration order
	/// does not matter, but each DispId and signature must match the member of
	/// _DGMGeometryEditService with the same name, otherwise the call reaches the wrong method or
	/// fails.
	/// </summary>
	[GuidAttribute("24BD4000-F12A-11CF-AC01-08003601B769"), TypeLibType(TypeLibTypeFlags.FCanCreate), ClassInterface(ClassInterfaceType.None), ComImport]
	public class GeometryEditServiceClass : _DGMGeometryEditService, GeometryEditService
	{
		#region Methods.

		/// <summary>
		/// The geometry and its style go out as IDispatch. When keyPointStyle is left out,
		/// Type.Missing is sent and the service uses its own keypoint style. The appended geometry
		/// is drawn under a feedback layer, and on mouse up that geometry is used to update the
		/// database.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall), DispId(1610743811)]
		public virtual extern int AppendGeometry([In, MarshalAs(UnmanagedType.IDispatch)]  object Geometry, [In, MarshalAs(UnmanagedType.IDispatch)]  object geometryStyle, [In, Optional, MarshalAs(UnmanagedType.Struct)]  object keyPointStyle);

		/// <summary>
		/// The index selects which geometry is returned. The geometry comes back as IDispatch, so
		/// it must be cast to the expected COM interface before use.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall), DispId(1610743812)]
		[return: MarshalAs(UnmanagedType.IDispatch)]
		public virtual extern object GetGeometry([In] int index);

		/// <summary>
		/// This removes a single item. Any other item already appended stays in the service.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall), DispId(1610743813)]
		public virtual extern void RemoveGeometry([In, MarshalAs(UnmanagedType.Struct)]  object Item);

		/// <summary>
		/// This empties the service. After this call, an item reference obtained earlier no longer
		/// refers to a geometry in it.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall), DispId(1610743814)]
		public virtual extern void RemoveAllGeometries();

		/// <summary>
		/// This opens a move sequence. It must come before Move and EndMove; otherwise, CancelMove
		/// has nothing to restore.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall), DispId(1610743815)]
		public virtual extern void BeginMove([In, MarshalAs(UnmanagedType.Interface)]  Pelrenor.GeoMedia.PBasic.point point);

		/// <summary>
		/// Call this once per mouse move while a move sequence is open. It changes only the
		/// feedback display, not the stored geometry.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall), DispId(1610743816)]
		public virtual extern void Move([In, MarshalAs(UnmanagedType.Interface)]  Pelrenor.GeoMedia.PBasic.point point);

		/// <summary>
		/// This closes the move sequence for one item. It takes the final location, which may
		/// differ from the last point given to Move.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall), DispId(1610743817)]
		public virtual extern void EndMove([In, MarshalAs(UnmanagedType.Interface)]  Pelrenor.GeoMedia.PBasic.point point);

		/// <summary>
		/// This ends an open move and shows the cached original geometry again in the view
		/// indications.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall), DispId(1610743818)]
		public virtual extern void CancelMove();

		/// <summary>
		/// Item is passed as a VARIANT. When keyPointStyle is left out, the keypoint keeps its
		/// current style.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall), DispId(1610743819)]
		public virtual extern void SelectKeypoint([In, MarshalAs(UnmanagedType.Struct)]  object Item, [In] int keypoint, [In, Optional, MarshalAs(UnmanagedType.Struct)]  object keyPointStyle);

		/// <summary>
		/// This selects every keypoint of the item. The style is updated only when keyPointStyle is
		/// passed.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall), DispId(1610743820)]
		public virtual extern void SelectAllKeypoints([In, MarshalAs(UnmanagedType.Struct)]  object Item, [In, Optional, MarshalAs(UnmanagedType.Struct)]  object keyPointStyle);

		/// <summary>
		/// This unselects only the keypoint at the given index. Other selections stay as they are.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall), DispId(1610743821)]
		public virtual extern void UnSelectKeypoint([In, MarshalAs(UnmanagedType.Struct)]  object Item, [In] int keypoint);

		/// <summary>
		/// This clears the selection on every keypoint of the item.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall), DispId(1610743822)]
		public virtual extern void UnSelectAllKeypoints([In, MarshalAs(UnmanagedType.Struct)]  object Item);

		/// <summary>
		/// Here keypointType names a kind of keypoint, not an index. The style VARIANT carries the
		/// type, size, color, width, fill flag and fill color.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall), DispId(1610743823)]
		public virtual extern void SetKeypointStyle([In, MarshalAs(UnmanagedType.Struct)]  object Item, [In] int keypointType, [In, MarshalAs(UnmanagedType.Struct)]  object style);

		/// <summary>
		/// This reports only the selection state and changes nothing.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall), DispId(1610743824)]
		public virtual extern bool IsKeypointSelected([In, MarshalAs(UnmanagedType.Struct)]  object Item, [In] int keypoint);

		/// <summary>
		/// The action is a 16-bit value. Check it before starting an edit on the item.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall), DispId(1610743825)]
		public virtual extern bool IsEditable([In, MarshalAs(UnmanagedType.Struct)]  object Item, [In] short action);

		/// <summary>
		/// The new vertex goes before the given index, and only the view indication changes. The
		/// geometry itself stays unchanged until SetGeometry on the storage service is called.
		/// Every later vertex index moves up by one.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall), DispId(1610743826)]
		public virtual extern void InsertVertexBefore([In, MarshalAs(UnmanagedType.Struct)]  object Item, [In] int vertex, [In, MarshalAs(UnmanagedType.Interface)]  Pelrenor.GeoMedia.PBasic.point point);

		/// <summary>
		/// The new vertex goes after the given index, and only the view indication changes until
		/// SetGeometry is called. Indices after the insertion point move up by one.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall), DispId(1610743827)]
		public virtual extern void InsertVertexAfter([In, MarshalAs(UnmanagedType.Struct)]  object Item, [In] int vertex, [In, MarshalAs(UnmanagedType.Interface)]  Pelrenor.GeoMedia.PBasic.point point);

		/// <summary>
		/// This removes the vertex at the given index from the view indication only. Later indices
		/// move down by one, so when deleting several vertices by index, work from the highest
		/// index down.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall), DispId(1610743828)]
		public virtual extern void DeleteVertex([In, MarshalAs(UnmanagedType.Struct)]  object Item, [In] int vertex);

		/// <summary>
		/// This removes every selected vertex in one call, so stale indices do not matter. The
		/// geometry itself changes only when SetGeometry is called.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall), DispId(1610743829)]
		public virtual extern void DeleteSelectedVertices([In, MarshalAs(UnmanagedType.Struct)]  object Item);

		/// <summary>
		/// The first point is where the rotation drag starts, and origin is the centre the geometry
		/// turns around. This call must come before Rotate and EndRotate.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall), DispId(1610743830)]
		public virtual extern void BeginRotate([In, MarshalAs(UnmanagedType.Interface)]  Pelrenor.GeoMedia.PBasic.point point, [In, MarshalAs(UnmanagedType.Interface)]  Pelrenor.GeoMedia.PBasic.point origin);

		/// <summary>
		/// Call this on each mouse move during a rotate sequence. It updates only the feedback
		/// display.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall), DispId(1610743831)]
		public virtual extern void Rotate([In, MarshalAs(UnmanagedType.Interface)]  Pelrenor.GeoMedia.PBasic.point point);

		/// <summary>
		/// This finishes the rotate for one item, using the final position of the rotate point.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall), DispId(1610743832)]
		public virtual extern void EndRotate([In, MarshalAs(UnmanagedType.Interface)]  Pelrenor.GeoMedia.PBasic.point point);

		/// <summary>
		/// This ends an open rotate and shows the cached original geometry again.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall), DispId(1610743833)]
		public virtual extern void CancelRotate();

		/// <summary>
		/// The keypoint argument is an index, and the result is the keypoint type as an int.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall), DispId(1610743834)]
		public virtual extern int keypointType([In, MarshalAs(UnmanagedType.Struct)]  object Item, [In] int keypoint);

		/// <summary>
		/// Call this straight after the service is created and before any other member, so that its
		/// overlay is tied to this view alone. If it is not called first, the overlay shows in
		/// every open view. The argument goes out as IDispatch, so the map view must be a COM
		/// object.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall), DispId(1610743835)]
		public virtual extern void AddMapView([In, MarshalAs(UnmanagedType.IDispatch)]  object newValue);

		/// <summary>
		/// This is only meaningful for a view that was added earlier with AddMapView. As with
		/// AddMapView, it belongs before the other service calls.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall), DispId(1610743836)]
		public virtual extern void RemoveMapView([In, MarshalAs(UnmanagedType.IDispatch)]  object newValue);

		#endregion
	}

	/// <summary>
	/// The GeometryStorageService is designed to convert all geometry objects to 
	/// OLE storage chunks, write the chunks to a storage file on disk, and return a token
	/// to the caller. Three methods in the geometry storage service are: SetGeometry, GetGeometry, and CopyGeometry.
	/// </summary>
	[GuidAttribute("7CB5DE80-C629-11CF-ABF4-08003601B769"), ComImport]
	public interface GeometryStorageService : DGMGeometryStorageService
	{
	}

	/// <summary>
	/// As with the edit service, the declaration order here sets the vtable slots, which the DispId
	/// sequence gives (0x60020000 plus the slot). GetGeometry, GeometryToStorage
	/// and StorageToGeometry hand back their result through an out parameter rather than a return
	/// value. When the call fails, a COMException is thrown and the out value must not be used. A
	/// chunk is passed as a VARIANT, so the object that GeometryToStorage produces should be given
	/// back to StorageToGeometry without being converted.
	/// </summary>
	[GuidAttribute("EE766620-E497-11D2-B460-00105A3A6AD1"), InterfaceType(ComInterfaceType.InterfaceIsDual), ComImport]
	public interface DGMGeometryStorageService
	{
		#region Methods.

		#region SetGeometry Method 

		/// <summary>
		/// The SetGeometry method assigns a geometry object to a storage field.
		/// </summary>
		[DispId(1610743808)]
		void SetGeometry([In, MarshalAs(UnmanagedType.Interface)]  GField field, [In, MarshalAs(UnmanagedType.IDispatch)]  object Geometry);
		#endregion

		#region GetGeometry Method 

		/// <summary>
		/// The GetGeometry method is used to retrieve the geometry object from a storage field.
		/// </summary>
		[DispId(1610743809)]
		 void GetGeometry([In, MarshalAs(UnmanagedType.Interface)]  GField field, [MarshalAs(UnmanagedType.IDispatch)] out object Geometry);
		#endregion

		#region StorageToGeometry Method 

		/// <summary>
		/// The StorageToGeometry method is used to turn a storage chunk into a geometry object.  
		/// </summary>
		[DispId(1610743810)]
		void StorageToGeometry([In, MarshalAs(UnmanagedType.Struct)]  object chunk, [MarshalAs(UnmanagedType.IDispatch)]  out object Geometry);

		#endregion

		#region GeometryToStorage Method 

		/// <summary>
		/// The GeometryToStorage method is used to turn a geometry object into a storage chunk.  
		/// </summary>
		[DispId(1610743811)]
		void GeometryToStorage([In, MarshalAs(UnmanagedType.IDispatch)]  object Geometry, [MarshalAs(UnmanagedType.Struct)] out  object chunk);
		#endregion

		#endregion
	}

	/// <summary>
	/// This class shares its GUID with the GeometryStorageService interface and is created as that
	/// COM class. Each extern member is forwarded to the COM object, so each signature and DispId
	/// must stay identical to the matching member of DGMGeometryStorageService.
	/// </summary>
	[GuidAttribute("7CB5DE80-C629-11CF-ABF4-08003601B769"), TypeLibType(TypeLibTypeFlags.FCanCreate), ClassInterface(ClassInterfaceType.None), ComImport]
	public class GeometryStorageServiceClass : DGMGeometryStorageService, GeometryStorageService
	{
		#region Methods.

		/// <summary>
		/// The geometry is written into the given field. A failure is raised as a COMException, and
		/// the field should then be treated as unwritten.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall), DispId(1610743808)]
		public virtual extern void SetGeometry([In, MarshalAs(UnmanagedType.Interface)]  GField field, [In, MarshalAs(UnmanagedType.IDispatch)]  object Geometry);

		/// <summary>
		/// The geometry is read from the field and returned through the out parameter as IDispatch.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall), DispId(1610743809)]
		public virtual extern void GetGeometry([In, MarshalAs(UnmanagedType.Interface)]  GField field, [MarshalAs(UnmanagedType.IDispatch)] out object Geometry);

		/// <summary>
		/// The chunk must be a VARIANT in the form that GeometryToStorage produces.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall), DispId(1610743810)]
		public virtual extern void StorageToGeometry([In, MarshalAs(UnmanagedType.Struct)]  object chunk, [MarshalAs(UnmanagedType.IDispatch)]  out object Geometry);

		/// <summary>
		/// The geometry goes out as IDispatch, and the chunk comes back as a VARIANT through the
		/// out parameter.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall), DispId(1610743811)]
		public virtual extern void GeometryToStorage([In, MarshalAs(UnmanagedType.IDispatch)]  object Geometry, [MarshalAs(UnmanagedType.Struct)] out  object chunk);

		#endregion
	}

	/// <summary>
	/// Advises the client when the database changes.
	///
	///              This is not meant to be a supported interface to the user.
	/// </summary>
	/// <preliminary/>
	[GuidAttribute("3EA8FCB7-F958-4B4F-AEEE-254C04903684"), TypeLibType(4176), ComImport]
	public interface IDBAdvisor
	{
		#region Methods.

		#region AddListener Method 

		/// <summary>
		/// Adds a listener 
		/// </summary>
		[DispId(6), TypeLibFunc(64)]
		void AddListener([In, MarshalAs(UnmanagedType.Interface)]  IDBAdvisorCallback punkListener, out int plListenerID);
		#endregion

		#region BeginTrans Method 

		/// <summary>
		/// Begins a transaction.  Informs all the PC components in the system that the source is starting
		///a transaction.
		/// </summary>
		[DispId(10), TypeLibFunc(64)]
		void BeginTrans();
		#endregion

		#region Broadcast Method 

		/// <summary>
		/// Checks for database changes and broadcasts any changes. 
		/// </summary>
		[DispId(1), TypeLibFunc(64)]
		void Broadcast([In] bool vbLocalOnly);
		#endregion

		#region CommitTrans Method 

		/// <summary>
		/// Commits a transaction.  Informs all the PC components in the system that the source is updating
		///the remote database with the changes that were made during the transaction.
		/// </summary>
		[DispId(11), TypeLibFunc(64)]
		void CommitTrans();
		#endregion

		#region GetAdvisorInfo Method 

		/// <summary>
		/// Retrieves the public variables.
		/// </summary>
		[DispId(9), TypeLibFunc(64)]
		void GetAdvisorInfo(out int plSessionID, out int plLocalWaterMark, out int plGlobalWaterMark);
		#endregion

		#region GetCoordSystemRecordset Method 

		/// <summary>
		/// For internal use only.
		/// </summary>
		[DispId(14), TypeLibFunc(64)]
		void GetCoordSystemRecordset([In, MarshalAs(UnmanagedType.BStr)]  string bstrGUID, [In, MarshalAs(UnmanagedType.IDispatch)]  ref object ppGRecordsetCoordSystem);
		#endregion

		#region GetDatabaseChanges Method 

		/// <summary>
		/// Determines which rows have changed for the specified table.  Compiles 2 variant
		///arrays.  1 for the keys of the rows that have changed, and 1 for the corresponding
		///change types.  
		/// </summary>
		[DispId(8), TypeLibFunc(64)]
		void GetDatabaseChanges([In, MarshalAs(UnmanagedType.BStr)]  string bstrTableName, [MarshalAs(UnmanagedType.Struct)] out  object pvaKeys, [MarshalAs(UnmanagedType.Struct)] out  object pvaChangeType, [In, Optional, MarshalAs(UnmanagedType.Struct)] object vlSessionID, [In, Optional, MarshalAs(UnmanagedType.Struct)] object vlLocalWaterMark, [In, Optional, MarshalAs(UnmanagedType.Struct)] object vlGlobalWaterMark);
		#endregion

		#region GetOriginatingPipes Method 

		/// <summary>
		/// For internal use only.
		/// </summary>
		[DispId(15), TypeLibFunc(64)]
		[return: MarshalAs(UnmanagedType.Interface)]
		GMCollectionReadOnly GetOriginatingPipes();
		#endregion

		#region LogModification Method 

		/// <summary>
		/// Logs any modification but does not broadcast it to other parts of the application.
		/// </summary>
		[DispId(13), TypeLibFunc(64)]
		void LogModification([In, MarshalAs(UnmanagedType.BStr)]  string bstrTableName, [In, MarshalAs(UnmanagedType.Struct)]  object vKeys, [In] int lChangeType);
		#endregion

		#region RemoveListener Method 

		/// <summary>
		/// Removes a listener.
		/// </summary>
		[DispId(7), TypeLibFunc(64)]
		void RemoveListener([In] int lListenerID);
		#endregion

		#region Rollback Method 

		/// <summary>
		/// Rolls back a transaction.  Informs all the PC components in the system that the source has canceled/stopped
		///the transactions and is rolling back its changes and not updating the database.  This could happen for
		///instance when editing at a Map level and deciding to cancel.
		/// </summary>
		[DispId(12), TypeLibFunc(64)]
		void Rollback();
		#endregion

		#endregion
	}

	/// <summary>
	/// Advises the client when the database changes.
	///
	///              This is not meant to be a supported interface to the user.
	/// </summary>
	/// <preliminary/>
	[GuidAttribute("79C6F481-2A35-40E0-86D5-FE05DCF3502A"), TypeLibType(80), InterfaceType(ComInterfaceType.InterfaceIsIUnknown), ComImport]
	public interface IDBAdvisorCallback
	{
		#region Methods.

		#region OnRowChanges Method 

		/// <summary>
		/// Informs the client that a change call was received from another session and that there
		/// are no membership changes in this changeset.  This does not mean that there are no database
		/// changes in this notification, just no membership changes.  For instance user data may have changed.
		/// </summary>
		[DispId(1610678272), TypeLibFunc(64)]
		void OnRowChanges();
		#endregion

		#region OnMembershipChanges Method 

		/// <summary>
		/// Informs the client that a change call was received from another session and this changeset
		/// involves membership changes (i.e. added/removed rows from a geographic tables).  This call
		/// will also be called if membership changes occur due to spatial updates (ex: features moved).
		/// </summary>
		[TypeLibFunc(64), DispId(1610678273)]
		void OnMembershipChanges();
		#endregion

		#region OnDatabaseClose Method 

		/// <summary>
		/// Informs the client that at it should shut down because the database is going away.
		/// </summary>
		[TypeLibFunc(64), DispId(1610678274)]
		void OnDatabaseClose();
		#endregion

		#region OnBeginTrans Method 

		/// <summary>
		/// Informs the client that a BeginTrans call was received from another session.
		/// </summary>
		[DispId(1610678275), TypeLibFunc(64)]
		void OnBeginTrans();
		#endregion

		#region OnCommitTrans Method 

		/// <summary>
		/// Informs the client that a CommitTrans call was received from another session.
		/// </summary>
		[TypeLibFunc(64), DispId(1610678276)]
		void OnCommitTrans();
		#endregion

		#region OnRollback Method 

		/// <summary>
		/// Informs the client that a rollback call was received.
		/// </summary>
		[TypeLibFunc(64), DispId(1610678277)]
		void OnRollback();
		#endregion

		#endregion
	}

	/// <summary>
	/// Provides a read-only collection interface for clients.
	/// </summary>
	/// <preliminary/>
	[GuidAttribute("1F934B60-89B8-4ACE-948E-BF4FADC06790"), TypeLibType(144), InterfaceType(ComInterfaceType.InterfaceIsIUnknown), ComImport]
	public interface IGMCollectionReadOnly
	{
		#region Methods.

		#region Add Method 

		/// <summary>
		/// Adds the item to the collection with the specified key. If a key is not specified, ensure that the item is added at the specified position. If a key is specified, the item must be added immediately before or after the item identified in the After or Before argument.
		/// </summary>
		void Add([In, MarshalAs(UnmanagedType.Struct)]  object vItem, [In, Optional, MarshalAs(UnmanagedType.Struct)]  object vKey, [In, Optional, MarshalAs(UnmanagedType.Struct)]  object vBefore, [In, Optional, MarshalAs(UnmanagedType.Struct)]  object vAfter);
		#endregion

		#region Remove Method 

		/// <summary>
		/// Removes the specified object from the collection.
		/// </summary>
		void Remove([In, MarshalAs(UnmanagedType.Struct)]  object vIndex);
		#endregion

		#endregion
	}

	/// <summary>
	/// This property page interface allows you to replace the GeoMedia Connections wizard.
	///              It is used to manage connections for non-ODBC connections. When the user
	///              attempts to define a new connection (by clicking ADD) or to edit an existing
	///              connection (by clicking Edit), the custom wizard is displayed.
	/// </summary>
	[GuidAttribute("FB53B103-DE64-11CF-A1A2-08003601D502"), TypeLibType(4240), InterfaceType(ComInterfaceType.InterfaceIsIDispatch), ComImport]
	public interface IGMConnectWiz
	{
		#region Methods.

		#region EditConnection Method 

		/// <summary>
		/// Called when a connection is being edited.
		/// </summary>
		[PreserveSig]
		[DispId(7)]
		int EditConnection([MarshalAs(UnmanagedType.Struct)] object index);
		#endregion

		#region NewConnection Method 

		/// <summary>
		/// Called when a connection is being added.
		/// </summary>
		[PreserveSig]
		[DispId(6)]
		int NewConnection();
		#endregion

		#endregion
	}

	/// <summary>
	/// This writes either an warning or error message to the log file.
	/// </summary>
	[GuidAttribute("05425FD8-96F4-41AB-8247-9B2A343F404D"), TypeLibType(4176), ComImport]
	public interface IGMLogService
	{
		#region Methods.

		#region LogMessage Method 

		/// <summary>
		/// This method adds text to an open logging file.
		/// </summary>
		[DispId(7)]
		void LogMessage([In, MarshalAs(UnmanagedType.BStr)]  string MessageString, [In] MessageTypeConstants MessageType = MessageTypeConstants.gmlsInformation);
		#endregion

		#region StartLogging Method 

		/// <summary>
		/// This method opens a log file and starts logging.
		/// </summary>
		[DispId(6)]
		void StartLogging();
		#endregion

		#region StopLogging Method 

		/// <summary>
		/// This methods stops logging.
		/// </summary>
		/// <remarks>
		/// Stopping the log file will cause the log to be saved.
		/// </remarks>
		[DispId(8)]
		void StopLogging();
		#endregion

		#endregion
	}

	/// <summary>
	/// The IGMMeasurementDisplay2 interface is used to display dimensional lines with labels
	///             in a GeoMedia view.  GeoMedia supplies an object that implements the callback
	///             interface IGMMeasurementDisplay2 for every measurement display that is created.
	///             The object of this type is passed to the OnCreate() method through the 
	///             GM_MEASUREMENT_STRUCT2 structure. External developers are responsible for
	///             implementing the callback interface.
	///             This interface supports both modeless and modal displaying mode. In both cases,
	///             the calls to Initialize() and ProcessBackup() shouldn't be issued (otherwise
	///             the return value will be an error HRESULT). Initialization is done in OnCreate().
	///             Mouse events should be sent to the click handler, and when the geometry is being
	///             tracked the move event will also be processed. One click is required to start a dimension.
	///             Another click will end it. The user can cancel the display by issuing two consecutive
	///             move events with the same geometry, and the objects can be re-flashed by issuing a single
	///             move event with the same geometry.
	///             If the user clicks inside a View and 'Show' action comes afterwards, the display will 
	///             show up. But if the user just move the mouse into the View and then issues a 'Show' action,
	///             the display won't show up unless the user issues a move event.
	/// </summary>
	/// <preliminary/>
	[GuidAttribute("1AB74B45-1609-4627-AB01-85EFB872E0DF"), TypeLibType(4112), InterfaceType(ComInterfaceType.InterfaceIsIDispatch), ComImport]
	public interface IGMMeasurementDisplay2
	{
		#region Methods.

		#region EndGeometry Method 

		/// <summary>
		/// Stop tracking and displaying dimensional line and length.
		/// </summary>
		[DispId(13), PreserveSig]
		int EndGeometry();
		#endregion

		#region Hide Method 

		/// <summary>
		/// Method used to hide the currently displayed object.
		/// </summary>
		[DispId(12), PreserveSig]
		int Hide();
		#endregion

		#region Initialize Method 

		/// <summary>
		/// Method used to initialize the display.  This only needs to be called once, otherwise
		///             an error will occur.
		/// </summary>
		[PreserveSig, DispId(19)]
		int Initialize();
		#endregion

		#region ProcessBackup Method 

		/// <summary>
		/// Method used to cancel the creation of the measurement display
		/// </summary>
		[DispId(15), PreserveSig]
		int ProcessBackup();
		#endregion

		#region ProcessLeftMouseClick Method 

		/// <summary>
		/// Method used to process a left mouse click.
		/// </summary>
		[DispId(16), PreserveSig]
		int ProcessLeftMouseClick([MarshalAs(UnmanagedType.Interface)]  Pelrenor.GeoMedia.PBasic.point ClickPoint);
		#endregion

		#region ProcessMouseMove Method 

		/// <summary>
		/// Method used to process a mouse move event.
		/// </summary>
		[DispId(17), PreserveSig]
		int ProcessMouseMove([MarshalAs(UnmanagedType.Interface)]  Pelrenor.GeoMedia.PBasic.point MovePoint);
		#endregion

		#region ProcessTimerEvent Method 

		/// <summary>
		/// This method must be called at regular intervals to update all of the dynamic
		///             editing graphics.  This method will only do something if the timer is enabled, 
		///             which occurs when the ShowActive() method has been called.
		/// </summary>
		/// <context>
		/// You can call the Initialize() method, which starts the timer, and call the
		///                 ProcessTimerEvent() method once when the OnIdle event fires.  
		///                 However, this will not provide a smooth editing experience.
		///                 You will more commonly want to start a standard Win32 timer periodically (1-50ms)
		///                 and connect the timer tick to the ProcessTimerEvent() method.
		/// </context>
		[DispId(18), PreserveSig]
		int ProcessTimerEvent();
		#endregion

		#region Show Method 

		/// <summary>
		/// Method used to show the dimensional line and length display in an inactive view.
		/// </summary>
		[DispId(11), PreserveSig]
		int Show();
		#endregion

		#region StartGeometry Method 

		/// <summary>
		/// Method used to start tracking a dimensional line and length.
		/// </summary>
		[PreserveSig, DispId(14)]
		int StartGeometry();
		#endregion

		#endregion
	}

	/// <summary>
	/// Only implemented by tables that support metadata and return handles to an
	///              object that implements the standard IUnknown and IDispatch interfaces.
	///              The return object from metadata based tables support a standard collection
	///              interface.
	/// </summary>
	[GuidAttribute("344797F0-9C84-11D3-803D-006008A495B4"), TypeLibType(208), InterfaceType(ComInterfaceType.InterfaceIsIUnknown), ComImport]
	public interface IGMMetadataExtension
	{
		#region Methods.

		#region GetMetadataExtension Method 

		/// <summary>
		/// Returns a handle to the metadata for a feature.
		/// </summary>
		[DispId(1610678272)]
		void GetMetadataExtension([MarshalAs(UnmanagedType.IDispatch)] out  object ppdispMetadataExtension);
		#endregion

		#endregion
	}
}
