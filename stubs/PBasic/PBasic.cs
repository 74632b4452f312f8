// Stand-in declaration of GeoMedia's PBasic type library (geometry objects): not the vendor's type library;
// it holds only the types and members that the project's files name.
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace Pelrenor.GeoMedia.PBasic
{
    [CoClass(typeof(pointClass))]
    [ComImport, Guid("67F9B441-27C7-424F-8163-8BC3DD44AF60")]
    public interface point : _DGMPoint
    {
    }

    [ComImport, Guid("025DF6EB-D743-4DDE-9312-DB841DE025DB")]
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    [ClassInterface(ClassInterfaceType.None)]
    public class pointClass : _DGMPoint, point
    {
        [DispId(1)]
        public virtual extern double X { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [param: In] set; }

        [DispId(2)]
        public virtual extern double Y { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [param: In] set; }

        [DispId(3)]
        public virtual extern double Z { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [param: In] set; }
    }

    [ComImport, Guid("20722D0E-1BAD-460E-B8C0-3BFD08B809BD")]
    [TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    public interface _DGMPoint
    {
        [DispId(1)]
        double X { get; [param: In] set; }

        [DispId(2)]
        double Y { get; [param: In] set; }

        [DispId(3)]
        double Z { get; [param: In] set; }
    }

    [CoClass(typeof(PointsClass))]
    [ComImport, Guid("4BC34310-9ED9-4110-AB2A-3AAF7C3D6E2E")]
    public interface Points : _DGMPoints
    {
    }

    [ComImport, Guid("01F7E5E9-ADC6-47F0-AF55-FCF28667D55C")]
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    [ClassInterface(ClassInterfaceType.None)]
    public class PointsClass : _DGMPoints, Points
    {
        [DispId(0)]
        public virtual extern point this[[In, MarshalAs(UnmanagedType.Struct)] object index] { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [return: MarshalAs(UnmanagedType.Interface)] get; }

        [DispId(1)]
        public virtual extern int Count { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] get; }

        [DispId(2)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern void Add([In, MarshalAs(UnmanagedType.Interface)] point Point, [In, Optional, MarshalAs(UnmanagedType.Struct)] object Index);
    }

    [ComImport, Guid("9EF446EE-E965-4BA0-A720-8DF2EEE556E8")]
    [TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    public interface _DGMPoints
    {
        [DispId(0)]
        point this[[In, MarshalAs(UnmanagedType.Struct)] object index] { [return: MarshalAs(UnmanagedType.Interface)] get; }

        [DispId(1)]
        int Count { get; }

        [DispId(2)]
        void Add([In, MarshalAs(UnmanagedType.Interface)] point Point, [In, Optional, MarshalAs(UnmanagedType.Struct)] object Index);
    }

    [CoClass(typeof(GeometryCollectionClass))]
    [ComImport, Guid("68F98205-3968-415D-B5FA-E0354677620F")]
    public interface GeometryCollection : _DGMGeometryCollection
    {
    }

    [ComImport, Guid("04253BF9-9209-42BC-8A8A-A24EF5405230")]
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    [ClassInterface(ClassInterfaceType.None)]
    public class GeometryCollectionClass : _DGMGeometryCollection, GeometryCollection
    {
        [DispId(0)]
        public virtual extern object this[[In, MarshalAs(UnmanagedType.Struct)] object index] { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [return: MarshalAs(UnmanagedType.IDispatch)] get; }

        [DispId(1)]
        public virtual extern int Count { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] get; }

        [DispId(2)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern void Add([In, MarshalAs(UnmanagedType.IDispatch)] object Geometry, [In, Optional, MarshalAs(UnmanagedType.Struct)] object Index);
    }

    [ComImport, Guid("2E09DB7A-A923-4089-A13D-FE9ECDD01A98")]
    [TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    public interface _DGMGeometryCollection
    {
        [DispId(0)]
        object this[[In, MarshalAs(UnmanagedType.Struct)] object index] { [return: MarshalAs(UnmanagedType.IDispatch)] get; }

        [DispId(1)]
        int Count { get; }

        [DispId(2)]
        void Add([In, MarshalAs(UnmanagedType.IDispatch)] object Geometry, [In, Optional, MarshalAs(UnmanagedType.Struct)] object Index);
    }

    [CoClass(typeof(LineGeometryClass))]
    [ComImport, Guid("CACFDFD2-8649-4C00-B6D6-784828C62C31")]
    public interface LineGeometry : _DGMLineGeometry
    {
    }

    [ComImport, Guid("F6D53E20-D325-4CAD-8F7B-EFBA8956C06C")]
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    [ClassInterface(ClassInterfaceType.None)]
    public class LineGeometryClass : _DGMLineGeometry, LineGeometry
    {
        [DispId(1)]
        public virtual extern point Start { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [return: MarshalAs(UnmanagedType.Interface)] get; }

        [DispId(2)]
        public virtual extern point End { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [return: MarshalAs(UnmanagedType.Interface)] get; }
    }

    [ComImport, Guid("9B1E7CAD-C212-41CD-9F28-4B529A827EEB")]
    [TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    public interface _DGMLineGeometry
    {
        [DispId(1)]
        point Start { [return: MarshalAs(UnmanagedType.Interface)] get; }

        [DispId(2)]
        point End { [return: MarshalAs(UnmanagedType.Interface)] get; }
    }

    [CoClass(typeof(PolylineGeometryClass))]
    [ComImport, Guid("5F960114-2A0D-4E02-AEF1-D54A0E759E64")]
    public interface PolylineGeometry : _DGMPolylineGeometry
    {
    }

    [ComImport, Guid("BCB64655-B2DB-4229-9846-F3376EA0001C")]
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    [ClassInterface(ClassInterfaceType.None)]
    public class PolylineGeometryClass : _DGMPolylineGeometry, PolylineGeometry
    {
        [DispId(1)]
        public virtual extern Points Points { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [return: MarshalAs(UnmanagedType.Interface)] get; }
    }

    [ComImport, Guid("B9E66346-0AEF-4E86-9857-B15925F3F5FE")]
    [TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    public interface _DGMPolylineGeometry
    {
        [DispId(1)]
        Points Points { [return: MarshalAs(UnmanagedType.Interface)] get; }
    }

    [CoClass(typeof(PolygonGeometryClass))]
    [ComImport, Guid("1D034982-01A5-4E03-BD71-148FA3D8F6E1")]
    public interface PolygonGeometry : _DGMPolygonGeometry
    {
    }

    [ComImport, Guid("47A551FD-51BF-4D96-9790-E55AE32BE910")]
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    [ClassInterface(ClassInterfaceType.None)]
    public class PolygonGeometryClass : _DGMPolygonGeometry, PolygonGeometry
    {
        [DispId(1)]
        public virtual extern Points Points { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [return: MarshalAs(UnmanagedType.Interface)] get; }
    }

    [ComImport, Guid("F5EDCF5D-2A16-4C25-B772-4C4273DF87F7")]
    [TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    public interface _DGMPolygonGeometry
    {
        [DispId(1)]
        Points Points { [return: MarshalAs(UnmanagedType.Interface)] get; }
    }

    [CoClass(typeof(BoundaryGeometryClass))]
    [ComImport, Guid("948B8AA9-44EB-4A31-BA9F-091B6FA2A41C")]
    public interface BoundaryGeometry : _DGMBoundaryGeometry
    {
    }

    [ComImport, Guid("E7228E1A-507B-4BF9-A8F3-304904C84FAF")]
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    [ClassInterface(ClassInterfaceType.None)]
    public class BoundaryGeometryClass : _DGMBoundaryGeometry, BoundaryGeometry
    {
        [DispId(1)]
        public virtual extern object Exterior { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [return: MarshalAs(UnmanagedType.IDispatch)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [param: In, MarshalAs(UnmanagedType.IDispatch)] set; }
    }

    /// <summary>
    /// This stub declares only Exterior; GeoMedia's boundary geometry also holds a collection of
    /// holes, which cannot be reached through this interface.
    /// </summary>
    [ComImport, Guid("E4EB56B2-BA14-42EE-B1CD-F4358A118A40")]
    [TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    public interface _DGMBoundaryGeometry
    {
        [DispId(1)]
        object Exterior { [return: MarshalAs(UnmanagedType.IDispatch)] get; [param: In, MarshalAs(UnmanagedType.IDispatch)] set; }
    }

    [CoClass(typeof(CompositePolygonGeometryClass))]
    [ComImport, Guid("BBB2A05D-2392-45ED-9B23-E214B3AE5ADB")]
    public interface CompositePolygonGeometry : _DGMCompositePolygonGeometry
    {
    }

    [ComImport, Guid("A57F021A-4A00-49CF-9DD9-1B07659D0F52")]
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    [ClassInterface(ClassInterfaceType.None)]
    public class CompositePolygonGeometryClass : _DGMCompositePolygonGeometry, CompositePolygonGeometry
    {
        [DispId(2)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern void Add([In, MarshalAs(UnmanagedType.IDispatch)] object Geometry, [In, Optional, MarshalAs(UnmanagedType.Struct)] object Index);
    }

    /// <summary>
    /// Only Add is declared in this stub; GeoMedia's composite polygon is a collection that also
    /// exposes its count and indexed items, which cannot be reached through this interface.
    /// </summary>
    [ComImport, Guid("4D8DEC39-DE5E-474C-BCD9-3A86842ADE92")]
    [TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    public interface _DGMCompositePolygonGeometry
    {
        [DispId(2)]
        void Add([In, MarshalAs(UnmanagedType.IDispatch)] object Geometry, [In, Optional, MarshalAs(UnmanagedType.Struct)] object Index);
    }

    [CoClass(typeof(ArcGeometryClass))]
    [ComImport, Guid("24988887-9EDF-4582-B0CD-92E2737A3257")]
    public interface ArcGeometry : _DGMArcGeometry
    {
    }

    [ComImport, Guid("89E1FD8C-628D-426B-96A4-406C9E8D6F58")]
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    [ClassInterface(ClassInterfaceType.None)]
    public class ArcGeometryClass : _DGMArcGeometry, ArcGeometry
    {
        [DispId(1)]
        public virtual extern point Start { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [return: MarshalAs(UnmanagedType.Interface)] get; }

        [DispId(2)]
        public virtual extern point End { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [return: MarshalAs(UnmanagedType.Interface)] get; }

        [DispId(3)]
        public virtual extern point Origin { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [return: MarshalAs(UnmanagedType.Interface)] get; }

        [DispId(4)]
        public virtual extern Vector Normal { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [return: MarshalAs(UnmanagedType.Interface)] get; }

        [DispId(5)]
        public virtual extern double Radius { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [param: In] set; }

        [DispId(6)]
        public virtual extern bool GreaterThanPi { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [param: In] set; }
    }

    [ComImport, Guid("0D0F5F2C-B2B4-42DE-88C5-B5EA0AE5CB5A")]
    [TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    public interface _DGMArcGeometry
    {
        [DispId(1)]
        point Start { [return: MarshalAs(UnmanagedType.Interface)] get; }

        [DispId(2)]
        point End { [return: MarshalAs(UnmanagedType.Interface)] get; }

        [DispId(3)]
        point Origin { [return: MarshalAs(UnmanagedType.Interface)] get; }

        [DispId(4)]
        Vector Normal { [return: MarshalAs(UnmanagedType.Interface)] get; }

        [DispId(5)]
        double Radius { get; [param: In] set; }

        [DispId(6)]
        bool GreaterThanPi { get; [param: In] set; }
    }

    [CoClass(typeof(TextPointGeometryClass))]
    [ComImport, Guid("D8B591BB-9C64-4261-B9A2-125A75C3F75B")]
    public interface TextPointGeometry : _DGMTextPointGeometry
    {
    }

    [ComImport, Guid("3E258C8A-11D9-4EB6-BB5C-674E2D45ACF2")]
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    [ClassInterface(ClassInterfaceType.None)]
    public class TextPointGeometryClass : _DGMTextPointGeometry, TextPointGeometry
    {
        [DispId(1)]
        public virtual extern point Origin { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [return: MarshalAs(UnmanagedType.Interface)] get; }

        [DispId(2)]
        public virtual extern Vector Normal { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [return: MarshalAs(UnmanagedType.Interface)] get; }

        [DispId(3)]
        public virtual extern double Rotation { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [param: In] set; }

        [DispId(4)]
        public virtual extern int Alignment { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [param: In] set; }

        [DispId(5)]
        public virtual extern string Text { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [return: MarshalAs(UnmanagedType.BStr)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [param: In, MarshalAs(UnmanagedType.BStr)] set; }
    }

    [ComImport, Guid("8CEEED26-DCF1-4383-BDF8-D40880D43147")]
    [TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    public interface _DGMTextPointGeometry
    {
        [DispId(1)]
        point Origin { [return: MarshalAs(UnmanagedType.Interface)] get; }

        [DispId(2)]
        Vector Normal { [return: MarshalAs(UnmanagedType.Interface)] get; }

        [DispId(3)]
        double Rotation { get; [param: In] set; }

        [DispId(4)]
        int Alignment { get; [param: In] set; }

        [DispId(5)]
        string Text { [return: MarshalAs(UnmanagedType.BStr)] get; [param: In, MarshalAs(UnmanagedType.BStr)] set; }
    }

    [CoClass(typeof(VectorClass))]
    [ComImport, Guid("6C0B3E55-2F6D-4B7A-9D0E-8A41F35C2E17")]
    public interface Vector : _DGMVector
    {
    }

    [ComImport, Guid("A93E7C21-5D4B-4F86-B2C9-1E07D6F4A853")]
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    [ClassInterface(ClassInterfaceType.None)]
    public class VectorClass : _DGMVector, Vector
    {
        [DispId(1)]
        public virtual extern double I { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [param: In] set; }

        [DispId(2)]
        public virtual extern double J { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [param: In] set; }

        [DispId(3)]
        public virtual extern double K { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [param: In] set; }
    }

    [ComImport, Guid("3F8D2A64-C71E-4E09-A5B3-9D62E0F1B74C")]
    [TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    public interface _DGMVector
    {
        [DispId(1)]
        double I { get; [param: In] set; }

        [DispId(2)]
        double J { get; [param: In] set; }

        [DispId(3)]
        double K { get; [param: In] set; }
    }

    [CoClass(typeof(RectangleGeometryClass))]
    [ComImport, Guid("65D2EA8D-E4F7-467B-A963-943387939BBC")]
    public interface RectangleGeometry : _DGMRectangleGeometry
    {
    }

    /// <summary>
    /// This stub declares no members, unlike GeoMedia's rectangle geometry object, which carries
    /// its own geometry properties; code built against it can only create the object, pass it along
    /// or cast it.
    /// </summary>
    [ComImport, Guid("A56D57B3-6198-4D11-92EA-C344FEC62752")]
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    [ClassInterface(ClassInterfaceType.None)]
    public class RectangleGeometryClass : _DGMRectangleGeometry, RectangleGeometry
    {
    }

    [ComImport, Guid("20472576-F8C9-4749-9A07-4B72EF88E1EE")]
    [TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    public interface _DGMRectangleGeometry
    {
    }
}
