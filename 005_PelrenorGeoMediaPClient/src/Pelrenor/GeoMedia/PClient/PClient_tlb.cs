/*
 * Binds native COM components into .NET: constructing a class marked ComImport activates the
 * registered COM class named by its Guid, and each extern method marked InternalCall has no
 * managed body, so the runtime forwards the call to that native object. PageSetupClass and
 * PrintClass share one set of lifecycle members (Initialize, the Can* queries, Activate,
 * Deactivate, Terminate) and add one command method each. ServerTransServiceClass and
 * SnapServiceClass hand most results back through out parameters. RecordsetListener is a callback
 * interface that managed classes can implement, and the enums supply the integer codes these calls
 * exchange.
 */
namespace Pelrenor.GeoMedia.PClient
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    using System.Security.Permissions;
    using Pelrenor.GeoMedia.PCSS;

    /// <summary>
    /// Every member is declared virtual extern with no body, so a call succeeds only once the COM
    /// class with this Guid is registered and the object has been created.
    /// </summary>
    [ClassInterface(ClassInterfaceType.None), ComImport, Guid("79455181-A9A2-11CF-9C88-08003601E60F"), TypeLibType((short) 0x12)]
    public class PageSetupClass : IGMPageSetup, PageSetup
    {
        /// <summary>
        /// Both arguments are marshalled as IDispatch pointers, so any object passed must be
        /// exposable through IDispatch. The DispIds on this and the following lifecycle members
        /// match those in PrintClass, so a late-bound caller using dispatch IDs reaches either
        /// class the same way.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), TypeLibFunc(0x40), DispId(0x600180a0)]
        public virtual extern void Initialize([In, MarshalAs(UnmanagedType.IDispatch)] object theApplication, [In, MarshalAs(UnmanagedType.IDispatch)] object theViewListener);
        [DispId(0x600180a4), MethodImpl(MethodImplOptions.InternalCall), TypeLibFunc(0x40)]
        public virtual extern void Activate();
        /// <summary>
        /// Unlike CanEnable and CanActivate, this query takes the view window being left, and the
        /// bool answer comes from the native object.
        /// </summary>
        [DispId(0x600180a8), MethodImpl(MethodImplOptions.InternalCall), TypeLibFunc(0x40)]
        public virtual extern bool CanDeactivate([In, MarshalAs(UnmanagedType.IDispatch)] object pViewWindow);
        [MethodImpl(MethodImplOptions.InternalCall), TypeLibFunc(0x40), DispId(0x600180ac)]
        public virtual extern bool CanEnable();
        [TypeLibFunc(0x40), MethodImpl(MethodImplOptions.InternalCall), DispId(0x600180b0)]
        public virtual extern bool CanActivate();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x600180b4), TypeLibFunc(0x40)]
        public virtual extern void Deactivate();
        /// <summary>
        /// AddView and RemoveView take the same IDispatch view argument; nothing declared here ties
        /// a RemoveView to an earlier AddView.
        /// </summary>
        [DispId(0x600180b8), TypeLibFunc(0x40), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void AddView([In, MarshalAs(UnmanagedType.IDispatch)] object theView);
        [TypeLibFunc(0x40), MethodImpl(MethodImplOptions.InternalCall), DispId(0x600180bc)]
        public virtual extern void RemoveView([In, MarshalAs(UnmanagedType.IDispatch)] object theView);
        /// <summary>
        /// IgnoreEvents and RestoreEvents form a pair over one view, and nothing here enforces that
        /// they are called in matching order.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x600180c0), TypeLibFunc(0x40)]
        public virtual extern void IgnoreEvents([In, MarshalAs(UnmanagedType.IDispatch)] object theView);
        [DispId(0x600180c4), MethodImpl(MethodImplOptions.InternalCall), TypeLibFunc(0x40)]
        public virtual extern void RestoreEvents([In, MarshalAs(UnmanagedType.IDispatch)] object theView);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x600180c8), TypeLibFunc(0x40)]
        public virtual extern void Terminate();
        /// <summary>
        /// The command entry point sits at DispId 1, apart from the lifecycle block. The two
        /// strings are converted to BSTRs for the call, and the unit-of-measure object pUOM goes as
        /// IDispatch like the views.
        /// </summary>
        [DispId(1), MethodImpl(MethodImplOptions.InternalCall), TypeLibFunc(0x40)]
        public virtual extern void PageSetup([In, MarshalAs(UnmanagedType.IDispatch)] object pMapView, [In, MarshalAs(UnmanagedType.IDispatch)] object pDispPrefSet, [In, MarshalAs(UnmanagedType.BStr)] string appName, [In, MarshalAs(UnmanagedType.BStr)] string helpFileName, [In, MarshalAs(UnmanagedType.IDispatch)] object pUOM);
    }

    [ClassInterface(ClassInterfaceType.None), ComImport, Guid("0C825B57-AFFB-11CF-9C92-08003601E60F"), TypeLibType((short) 0x12)]
    public class PrintClass : IGMPrint, Print
    {
        /// <summary>
        /// Same lifecycle signatures and DispIds as PageSetupClass.Initialize and its siblings.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x600180a0), TypeLibFunc(0x40)]
        public virtual extern void Initialize([In, MarshalAs(UnmanagedType.IDispatch)] object theApplication, [MarshalAs(UnmanagedType.IDispatch), In] object theViewListener);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x600180a4), TypeLibFunc(0x40)]
        public virtual extern void Activate();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x600180a8), TypeLibFunc(0x40)]
        public virtual extern bool CanDeactivate([In, MarshalAs(UnmanagedType.IDispatch)] object pViewWindow);
        [TypeLibFunc(0x40), MethodImpl(MethodImplOptions.InternalCall), DispId(0x600180ac)]
        public virtual extern bool CanEnable();
        [TypeLibFunc(0x40), MethodImpl(MethodImplOptions.InternalCall), DispId(0x600180b0)]
        public virtual extern bool CanActivate();
        [DispId(0x600180b4), MethodImpl(MethodImplOptions.InternalCall), TypeLibFunc(0x40)]
        public virtual extern void Deactivate();
        [DispId(0x600180b8), MethodImpl(MethodImplOptions.InternalCall), TypeLibFunc(0x40)]
        public virtual extern void AddView([In, MarshalAs(UnmanagedType.IDispatch)] object theView);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x600180bc), TypeLibFunc(0x40)]
        public virtual extern void RemoveView([In, MarshalAs(UnmanagedType.IDispatch)] object theView);
        [TypeLibFunc(0x40), DispId(0x600180c0), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void IgnoreEvents([In, MarshalAs(UnmanagedType.IDispatch)] object theView);
        [DispId(0x600180c4), MethodImpl(MethodImplOptions.InternalCall), TypeLibFunc(0x40)]
        public virtual extern void RestoreEvents([In, MarshalAs(UnmanagedType.IDispatch)] object theView);
        [DispId(0x600180c8), TypeLibFunc(0x40), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void Terminate();
        /// <summary>
        /// The parameter order differs from PageSetup: appName comes before pDispPrefSet here, and
        /// there is no pUOM, so arguments cannot be copied across by position.
        /// </summary>
        [DispId(1), MethodImpl(MethodImplOptions.InternalCall), TypeLibFunc(0x40)]
        public virtual extern void Print([In, MarshalAs(UnmanagedType.IDispatch)] object pMapView, [In, MarshalAs(UnmanagedType.BStr)] string appName, [In, MarshalAs(UnmanagedType.IDispatch)] object pDispPrefSet, [MarshalAs(UnmanagedType.BStr), In] string helpFileName);
    }

    /// <summary>
    /// The members are listed out of numeric order. By value they run Name 1, Value 2, Appended 3,
    /// Removed 4, and no member is 0, so a default-initialised variable holds an unnamed value.
    /// </summary>
    [TypeLibType((short) 0x10)]
    public enum PropertyChangeTypeConstants
    {
        gmpctAppended = 3,
        gmpctName = 1,
        gmpctRemoved = 4,
        gmpctValue = 2
    }

    /// <summary>
    /// Declared dual, so an implementation can be called through its vtable or by DispId through
    /// IDispatch. The four callbacks use consecutive DispIds starting at 0x60028000.
    /// </summary>
    [TypeLibType((short) 0xd0), ComImport, Guid("D5A4B051-D05E-11CF-B328-08003601C5B4"), InterfaceType(ComInterfaceType.InterfaceIsDual)]
    public interface RecordsetListener
    {
        /// <summary>
        /// RowsChanged and MembershipChanged receive a NotificationHandle along with the recordset,
        /// while CanRefresh and StatusChanged receive only the recordset.
        /// </summary>
        [TypeLibFunc(0x40), DispId(0x60028000), MethodImpl(MethodImplOptions.InternalCall)]
        void RowsChanged([In] int NotificationHandle, [MarshalAs(UnmanagedType.Interface), In] GRecordset ModifiedRs);
        [MethodImpl(MethodImplOptions.InternalCall), TypeLibFunc(0x40), DispId(0x60028001)]
        void MembershipChanged([In] int NotificationHandle, [MarshalAs(UnmanagedType.Interface), In] GRecordset ModifiedRs);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60028002), TypeLibFunc(0x40)]
        void CanRefresh([MarshalAs(UnmanagedType.Interface), In] GRecordset ModifiedRs);
        [DispId(0x60028003), MethodImpl(MethodImplOptions.InternalCall), TypeLibFunc(0x40)]
        void StatusChanged([In, MarshalAs(UnmanagedType.Interface)] GRecordset ModifiedRs);
    }

    [Guid("E921BA27-2E62-11D0-826F-080036FE2802"), ComImport, TypeLibType((short) 0x12), ClassInterface(ClassInterfaceType.None)]
    public class SaveAsFileDialogClass : _DGMSaveAsFileDialog, SaveAsFileDialog
    {
        /// <summary>
        /// Show is the only member declared on the class itself; it takes no arguments and returns
        /// nothing.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6003000e)]
        public virtual extern void Show();
    }

    /// <summary>
    /// Every method here returns void, and most deliver their result through an out parameter
    /// marshalled as an interface pointer, which the runtime wraps before handing it to the caller.
    /// </summary>
    [TypeLibType((short) 2), ClassInterface(ClassInterfaceType.None), Guid("42F40EB0-F531-11CF-A1AB-08003601D502"), ComImport]
    public class ServerTransServiceClass : DGMServerTransService, ServerTransService
    {
        /// <summary>
        /// CSGuid is marshalled as UnmanagedType.Struct on an object, which means it travels as a
        /// VARIANT. The argument must therefore be a value the marshaller can convert to a VARIANT.
        /// </summary>
        [DispId(0x60030000), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void CreateSimpleTransFromCSMtoServer([In, MarshalAs(UnmanagedType.Interface)] CoordSystemsMgr CoordSystemsMgr, [MarshalAs(UnmanagedType.Struct), In] object CSGuid, [MarshalAs(UnmanagedType.Interface), In] GDatabase Database, [MarshalAs(UnmanagedType.Interface)] out AltCoordSystemPath CSMtoServerTransformation);
        [DispId(0x60030001), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void GetTransFromCSMtoServer([MarshalAs(UnmanagedType.Interface), In] CoordSystemsMgr CoordSystemsMgr, [In, MarshalAs(UnmanagedType.Struct)] object CSGuid, [MarshalAs(UnmanagedType.Interface)] out AltCoordSystemPath CSMtoServerTransformation);
        /// <summary>
        /// This takes the AltCoordSystemPath type that the Create and Get methods output, so a path
        /// from, for example, CreateSimpleTransFromCSMtoServer can be passed here. Direction goes
        /// across as the enum's integer value.
        /// </summary>
        [DispId(0x60030002), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void TransformGeometry([MarshalAs(UnmanagedType.IDispatch), In] object Geometry, [MarshalAs(UnmanagedType.Interface), In] AltCoordSystemPath Transformation, [In] TransformDirectionConstants Direction);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030003)]
        public virtual extern void CreateCSFromServer([In, MarshalAs(UnmanagedType.Struct)] object CSGuid, [MarshalAs(UnmanagedType.Interface), In] GDatabase Database, [MarshalAs(UnmanagedType.Interface)] out CoordSystem CoordSystem);
        /// <summary>
        /// The call takes two GUID and database pairs in order, first then second, and declares no
        /// out parameter.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030004)]
        public virtual extern void CreateSimpleTransFromServertoServer([In, MarshalAs(UnmanagedType.Interface)] CoordSystemsMgr CoordSystemsMgr, [MarshalAs(UnmanagedType.Struct), In] object FirstCSGuid, [In, MarshalAs(UnmanagedType.Interface)] GDatabase FirstDatabase, [In, MarshalAs(UnmanagedType.Struct)] object SecondCSGuid, [In, MarshalAs(UnmanagedType.Interface)] GDatabase SecondDatabase);
        [DispId(0x60030005), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void CreateCSFromGeometryField([MarshalAs(UnmanagedType.Interface), In] GField GeometryField, [MarshalAs(UnmanagedType.Interface)] out CoordSystem CoordSystem);
        /// <summary>
        /// CoordSystemFile is passed as a BSTR string rather than a GUID or an object.
        /// </summary>
        [DispId(0x60030006), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void CreateSimpleTransFromCSMtoCSF([In, MarshalAs(UnmanagedType.Interface)] CoordSystemsMgr CoordSystemsMgr, [In, MarshalAs(UnmanagedType.BStr)] string CoordSystemFile, [MarshalAs(UnmanagedType.Interface)] out AltCoordSystemPath CSMtoCSFTransformation);
        [DispId(0x60030007), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void CreateSimpleTransFromCSMtoCS([MarshalAs(UnmanagedType.Interface), In] CoordSystemsMgr CoordSystemsMgr, [MarshalAs(UnmanagedType.Interface), In] CoordSystem CoordSystem, [MarshalAs(UnmanagedType.Interface)] out AltCoordSystemPath CSMtoCSTransformation);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030008)]
        public virtual extern void CreateSimpleTransFromCSMtoGeometryField([MarshalAs(UnmanagedType.Interface), In] CoordSystemsMgr CoordSystemsMgr, [MarshalAs(UnmanagedType.Interface), In] GField GeometryField, [MarshalAs(UnmanagedType.Interface)] out AltCoordSystemPath CSMtoGeometryFieldTransformation);
    }

    /// <summary>
    /// The three snap methods use DispIds 0x60030004 to 0x60030006, and each reports success as a
    /// bool while the detail arrives through out parameters.
    /// </summary>
    [Guid("3BACB624-206C-11D1-B880-00609738317A"), ComImport, ClassInterface(ClassInterfaceType.None), TypeLibType((short) 2)]
    public class SnapServiceClass : DGMSnapService, SnapService
    {
        /// <summary>
        /// Unlike the two methods below, this returns snapType, snapDistance and both key-point
        /// indexes as VARIANTs in object, and the snap geometry and points as collections. Callers
        /// must convert these objects instead of reading plain int or double values.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030004)]
        public virtual extern bool FindAllSnapPoints([MarshalAs(UnmanagedType.IDispatch), In] object locatedObject, [In, MarshalAs(UnmanagedType.Interface)] Pelrenor.GeoMedia.PBasic.point point, [MarshalAs(UnmanagedType.IDispatch)] out object parentGeometry, [MarshalAs(UnmanagedType.Interface)] out Pelrenor.GeoMedia.PBasic.GeometryCollection snapGeometry, [MarshalAs(UnmanagedType.Interface)] out Pelrenor.GeoMedia.PBasic.Points snapPoint, [MarshalAs(UnmanagedType.Struct)] out object snapType, [MarshalAs(UnmanagedType.Struct)] out object snapDistance, [MarshalAs(UnmanagedType.Struct)] out object keyPointIndex, [MarshalAs(UnmanagedType.Struct)] out object keyPointTotalIndex);
        /// <summary>
        /// The scalar outputs arrive directly as int and double. snapLine is marked Optional, but
        /// on an out parameter that only affects metadata, so C# callers must still supply a
        /// variable.
        /// </summary>
        [DispId(0x60030005), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern bool SnapToLocatedObject([MarshalAs(UnmanagedType.IDispatch), In] object locatedObject, [In, MarshalAs(UnmanagedType.Interface)] Pelrenor.GeoMedia.PBasic.point point, [MarshalAs(UnmanagedType.IDispatch)] out object parentGeometry, [MarshalAs(UnmanagedType.IDispatch)] out object snapGeometry, [MarshalAs(UnmanagedType.Interface)] out Pelrenor.GeoMedia.PBasic.point snapPoint, out int snapType, out double snapDistance, out int keyPointIndex, out int keyPointTotalIndex, [MarshalAs(UnmanagedType.Struct), Optional] out object snapLine);
        /// <summary>
        /// This has the same outputs as SnapToLocatedObject except parentGeometry, and it takes a
        /// geometry directly instead of a located object.
        /// </summary>
        [DispId(0x60030006), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern bool SnapToGeometry([MarshalAs(UnmanagedType.IDispatch), In] object Geometry, [In, MarshalAs(UnmanagedType.Interface)] Pelrenor.GeoMedia.PBasic.point point, [MarshalAs(UnmanagedType.IDispatch)] out object snapGeometry, [MarshalAs(UnmanagedType.Interface)] out Pelrenor.GeoMedia.PBasic.point snapPoint, out int snapType, out double snapDistance, out int keyPointIndex, out int keyPointTotalIndex, [MarshalAs(UnmanagedType.Struct), Optional] out object snapLine);
    }

    /// <summary>
    /// The values are sparse: -1, then 0 to 2, then groups at 1001 to 1004 and 1006 (nothing is
    /// named 1005), 1100 to 1101, and 1201 to 1203. An int cast to this enum outside those values
    /// still succeeds and prints as the bare number; Enum.IsDefined tells the two apart.
    /// </summary>
    public enum SnapTypeConstants
    {
        gmssNotSnapped = -1,
        gmssOnElement = 0,
        gmssOnVertex = 1,
        gmssOnEndVertex = 2,
        gmssOnOrigin = 0x3e9,
        gmssOnCorner = 0x3ea,
        gmssOnMidPoint = 0x3eb,
        gmssOnEndPoint = 0x3ec,
        /// <summary>
        /// 0x3ee is 1006, which skips 1005 after gmssOnEndPoint at 1004.
        /// </summary>
        gmssOnDerivedMidPoint = 0x3ee,
        gmssOnElementParallel = 0x44c,
        gmssOnParallel = 0x44d,
        /// <summary>
        /// 0x4b1 is 1201, the first of three consecutive codes ending at 1203.
        /// </summary>
        gmssOnIntersection = 0x4b1,
        gmssOnTangent = 0x4b2,
        gmssOnPerpendicular = 0x4b3
    }
}
