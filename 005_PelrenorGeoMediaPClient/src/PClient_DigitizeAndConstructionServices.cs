using System;
using System.Reflection;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
using System.Runtime.InteropServices.ComTypes;
using System.Security.Permissions;
using Pelrenor.GeoMedia.PBasic;



namespace Pelrenor.GeoMedia.PClient
{
    // The attributes above the region marker still bind to GeometryDigitizeServiceClass, because
    // the region directive is not a declaration; moving code between them would silently detach
    // the Guid and ComImport.
    [ComImport]
    [Guid("298F2F50-E1AD-11CF-ABFE-08003601B769")]
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    [ClassInterface(ClassInterfaceType.None)]

    #region Class GeometryDigitizeServiceClass

    public class GeometryDigitizeServiceClass : _DGMGeometryDigitizeService, GeometryDigitizeService
    {
        /// <summary>
        /// DispIds must match the type library exactly; late-bound callers go by these numbers, so
        /// renaming a method is harmless but changing an id breaks dispatch. The int returned
        /// identifies the appended geometry for later calls.
        /// </summary>
        [DispId(1610743811)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern int AppendGeometry([In][MarshalAs(UnmanagedType.IDispatch)] object Geometry, [In][MarshalAs(UnmanagedType.IDispatch)] object geometryStyle, [In][Optional][MarshalAs(UnmanagedType.Struct)] object keyPointStyle, [In][Optional][MarshalAs(UnmanagedType.Struct)] object isEmpty);

        /// <summary>
        /// The index is an int here while other members take an object Item, so the two lookup
        /// styles are not interchangeable at compile time.
        /// </summary>
        [DispId(1610743812)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        public virtual extern object GetGeometry([In] int index);

        [DispId(1610743813)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern void RemoveGeometry([In][MarshalAs(UnmanagedType.Struct)] object Item);

        [DispId(1610743814)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern void RemoveAllGeometries();

        [DispId(1610743815)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern void DynamicPoint([In][MarshalAs(UnmanagedType.Interface)] point point, [In][Optional][MarshalAs(UnmanagedType.Struct)] object Item);

        [DispId(1610743816)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern void AppendPoint([In][MarshalAs(UnmanagedType.Interface)] point point, [In][Optional][MarshalAs(UnmanagedType.Struct)] object Item);

        [DispId(1610743817)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern void RemoveLastPoint([In][Optional][MarshalAs(UnmanagedType.Struct)] object Item);

        [DispId(1610743818)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern void RemoveAllPoints([In][Optional][MarshalAs(UnmanagedType.Struct)] object Item);

        [DispId(1610743819)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern bool IsGeometryValid([In][Optional][MarshalAs(UnmanagedType.Struct)] object Item);

        [DispId(1610743820)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern bool IsGeometryComplete([In][Optional][MarshalAs(UnmanagedType.Struct)] object Item);

        /// <summary>
        /// Mode is a plain int, so nothing at compile time limits it to a known range.
        /// </summary>
        [DispId(1610743821)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern void SetDigitizeMode([In][MarshalAs(UnmanagedType.Struct)] object Item, [In] int Mode);

        [DispId(1610743822)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern int GetDigitizeMode([In][MarshalAs(UnmanagedType.Struct)] object Item);

        /// <summary>
        /// The view is passed as IDispatch; a managed object must be COM-visible to cross this
        /// boundary.
        /// </summary>
        [DispId(1610743823)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern void AddMapView([In][MarshalAs(UnmanagedType.IDispatch)] object newValue);

        [DispId(1610743824)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern void RemoveMapView([In][MarshalAs(UnmanagedType.IDispatch)] object newValue);

        [DispId(1610743825)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern void ExtendGeometry([In][MarshalAs(UnmanagedType.Struct)] object Item, [In][MarshalAs(UnmanagedType.IDispatch)] object newGeometry, [Optional][In][MarshalAs(UnmanagedType.Struct)] object isEmpty);

        [DispId(1610743826)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern void RemoveLastGeometry([In][MarshalAs(UnmanagedType.Struct)] object Item);
    }
    #endregion


    #region GeometryConstructionServiceClass

    /// <summary>
    /// Flagged hidden in the type library but still creatable, so the class is instantiable even if
    /// tools do not list it.
    /// </summary>
    [ComImport]
    [Guid("C0E80690-C8C2-11D1-A256-0060973831CE")]
    [TypeLibType(TypeLibTypeFlags.FCanCreate | TypeLibTypeFlags.FHidden)]
    [ClassInterface(ClassInterfaceType.None)]
    public class GeometryConstructionServiceClass : DGMGeometryConstructionService, GeometryConstructionService
    {
        /// <summary>
        /// Each Begin call pairs with the End call of the same kind; the calls in between add
        /// pieces to the open structure.
        /// </summary>
        [DispId(1610743812)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern void BeginCollection();

        [DispId(1610743813)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern void BeginCompositePolyline();

        [DispId(1610743814)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern void BeginCompositePolygon();

        [DispId(1610743815)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern void BeginBoundary();

        [DispId(1610743816)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern void BeginPolyline();

        [DispId(1610743817)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern void BeginPolygon();

        [DispId(1610743818)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern void EndCollection();

        [DispId(1610743819)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern void EndCompositePolyline();

        [DispId(1610743820)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern void EndCompositePolygon();

        [DispId(1610743821)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern void EndBoundary();

        [DispId(1610743822)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern void EndPolyline();

        [DispId(1610743823)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern void EndPolygon();

        /// <summary>
        /// origin is a VARIANT, so the type of point is checked only at run time by the COM side.
        /// </summary>
        [DispId(1610743824)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern void AddPoint([In][MarshalAs(UnmanagedType.Struct)] object origin, [In][Optional][MarshalAs(UnmanagedType.Struct)] object flag3D);

        [DispId(1610743825)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern void AddOrientedPoint([In][MarshalAs(UnmanagedType.Struct)] object origin, [In][Optional][MarshalAs(UnmanagedType.Struct)] object orientation, [In][Optional][MarshalAs(UnmanagedType.Struct)] object flag3D);

        /// <summary>
        /// rotation, alignment and textFormat are passed by value with no range check on this side.
        /// </summary>
        [DispId(1610743826)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern void AddTextPoint([In][MarshalAs(UnmanagedType.Struct)] object origin, [In][MarshalAs(UnmanagedType.Struct)] object normal, [In] double rotation, [In] int alignment, [In] int textFormat, [In][MarshalAs(UnmanagedType.BStr)] string text, [In][Optional][MarshalAs(UnmanagedType.Struct)] object flag3D);

        [DispId(1610743827)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern void AddLine([In][MarshalAs(UnmanagedType.Struct)] object start, [In][MarshalAs(UnmanagedType.Struct)] object end, [In][Optional][MarshalAs(UnmanagedType.Struct)] object flag3D);

        /// <summary>
        /// greaterThanPi chooses between the two arcs that share the same start, end and radius.
        /// </summary>
        [DispId(1610743828)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern void AddArc([In][MarshalAs(UnmanagedType.Struct)] object start, [In][MarshalAs(UnmanagedType.Struct)] object end, [In][MarshalAs(UnmanagedType.Struct)] object normal, [In] double radius, [In] bool greaterThanPi, [In][Optional][MarshalAs(UnmanagedType.Struct)] object flag3D);

        /// <summary>
        /// numPoints travels separately from the points VARIANT, so the count and the array length
        /// must be kept in step by the caller.
        /// </summary>
        [DispId(1610743829)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern void AddPolyline([In] int numPoints, [In][MarshalAs(UnmanagedType.Struct)] object points, [In][Optional][MarshalAs(UnmanagedType.Struct)] object flag3D);

        [DispId(1610743830)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern void AddPolygon([In] int numPoints, [In][MarshalAs(UnmanagedType.Struct)] object points, [In][Optional][MarshalAs(UnmanagedType.Struct)] object flag3D);

        [DispId(1610743831)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern void AddRectangle([In][MarshalAs(UnmanagedType.Struct)] object origin, [In][MarshalAs(UnmanagedType.Struct)] object normal, [In] double rotation, [In] double width, [In] double height, [In][Optional][MarshalAs(UnmanagedType.Struct)] object flag3D);

        /// <summary>
        /// Same count-plus-array contract as AddPolyline.
        /// </summary>
        [DispId(1610743832)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern void AddVertices([In] int numPoints, [In][MarshalAs(UnmanagedType.Struct)] object points, [In][Optional][MarshalAs(UnmanagedType.Struct)] object flag3D);

        [DispId(1610743833)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern void AddGeometry([In][MarshalAs(UnmanagedType.IDispatch)] object Geometry);

        /// <summary>
        /// Clear takes no arguments; calls made after it start from an empty construction.
        /// </summary>
        [DispId(1610743834)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern void Clear();
    }
    #endregion

#if false // GDO copy: the built copy is 003 PDBPipe's (Pelrenor.GeoMedia.PDBPipe), which this library references
    #region GTableDef
    /// <summary>
    /// DefaultMember and DispId 0 make GFields the default property, so indexing the table
    /// definition in late-bound code reaches its fields.
    /// </summary>
    [ComImport]
    [Guid("9C76DF90-76A1-11CF-8357-08003601E5F9")]
    [DefaultMember("GFields")]
    [TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable)]
    public interface GTableDef
    {
        [DispId(0)]
        GFields GFields
        {
            [return: MarshalAs(UnmanagedType.Interface)]
            [DispId(0)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            get;
        }

        [DispId(1610743809)]
        GIndexes GIndexes
        {
            [return: MarshalAs(UnmanagedType.Interface)]
            [DispId(1610743809)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            get;
        }

        /// <summary>
        /// Dates come back as VARIANT, so callers must cast; the value may not be a DateTime.
        /// </summary>
        [DispId(1610743810)]
        object DateCreated
        {
            [return: MarshalAs(UnmanagedType.Struct)]
            [DispId(1610743810)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            get;
        }

        [DispId(1610743811)]
        object LastUpdated
        {
            [return: MarshalAs(UnmanagedType.Struct)]
            [DispId(1610743811)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            get;
        }

        [DispId(1610743812)]
        string Name
        {
            [return: MarshalAs(UnmanagedType.BStr)]
            [DispId(1610743812)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            get;
            // Name is the only writable property here; the setter shares the getter's DispId as
            // COM property put does.
            [DispId(1610743812)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            [param: In]
            [param: MarshalAs(UnmanagedType.BStr)]
            set;
        }

        /// <summary>
        /// DispId 1610743813 is skipped, so ids are not contiguous and must not be renumbered to
        /// close the gap.
        /// </summary>
        [DispId(1610743814)]
        int RecordCount
        {
            [DispId(1610743814)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            get;
        }

        [DispId(1610743815)]
        bool Updatable
        {
            [DispId(1610743815)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            get;
        }

        /// <summary>
        /// All three arguments are optional VARIANTs; Type and Size are not typed here, so wrong
        /// kinds fail only at run time.
        /// </summary>
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610743816)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        GField CreateField([In][Optional][MarshalAs(UnmanagedType.Struct)] object Name, [In][Optional][MarshalAs(UnmanagedType.Struct)] object Type, [In][Optional][MarshalAs(UnmanagedType.Struct)] object Size);

        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610743817)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        GIndex CreateIndex([In][Optional][MarshalAs(UnmanagedType.Struct)] object Name);

        [return: MarshalAs(UnmanagedType.IDispatch)]
        [DispId(1610743818)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        object GetExtension([In][MarshalAs(UnmanagedType.BStr)] string Name);
    }
    #endregion

    #region GTableDefs
    [ComImport]
    [Guid("E81F5E20-7126-11CF-8357-08003601E5F9")]
    [TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable)]
    public interface GTableDefs : _IGDynaCollection
    {
        /// <summary>
        /// Count is a short, so it cannot report more than 32767 tables.
        /// </summary>
        [DispId(1610743808)]
        short Count
        {
            [DispId(1610743808)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            get;
        }

        /// <summary>
        /// DispId -4 is the COM enumerator slot; the custom marshaler wraps the returned
        /// IEnumVARIANT so foreach over the collection works, and "new" hides the inherited
        /// GetEnumerator so this marshaling applies.
        /// </summary>
        [DispId(-4)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        new System.Collections.IEnumerator GetEnumerator();

        [DispId(1610809344)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void Append([In][MarshalAs(UnmanagedType.IDispatch)] object Object);

        [DispId(1610809345)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void Delete([In][MarshalAs(UnmanagedType.BStr)] string Name);

        /// <summary>
        /// The indexer takes an object, which lets callers pass a position or a name through the
        /// same VARIANT.
        /// </summary>
        [DispId(0)]
        GTableDef this[[In][MarshalAs(UnmanagedType.Struct)] object index]
        {
            [return: MarshalAs(UnmanagedType.Interface)]
            [DispId(0)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            get;
        }
    }
    #endregion
#endif

    #region GeometryEditConstants
    /// <summary>
    /// Abstract with only constants, so it serves as a holder and is never instantiated.
    /// </summary>
    public abstract class GeometryEditConstants
    {
        /// <summary>
        /// These values are passed as edit modes; they are short, so widening to int at a call site
        /// keeps the value.
        /// </summary>
        public const short gmgeMoveGeometry = 0;
        public const short gmgeMoveKeypoint = 1;
        public const short gmgeInsertVertex = 2;
        public const short gmgeDeleteSelectedVertices = 3;
    }
    #endregion

}
