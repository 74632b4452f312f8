// Stand-in declaration of GeoMedia's PBasic type library (geometry objects): not the vendor's type library;
// it holds only the types and members that the project's files name.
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
    }

    [ComImport, Guid("20722D0E-1BAD-460E-B8C0-3BFD08B809BD")]
    [TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    public interface _DGMPoint
    {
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
    }

    [ComImport, Guid("9EF446EE-E965-4BA0-A720-8DF2EEE556E8")]
    [TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    public interface _DGMPoints
    {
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
    }

    [ComImport, Guid("2E09DB7A-A923-4089-A13D-FE9ECDD01A98")]
    [TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    public interface _DGMGeometryCollection
    {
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
    }

    [ComImport, Guid("9B1E7CAD-C212-41CD-9F28-4B529A827EEB")]
    [TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    public interface _DGMLineGeometry
    {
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
    }

    [ComImport, Guid("B9E66346-0AEF-4E86-9857-B15925F3F5FE")]
    [TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    public interface _DGMPolylineGeometry
    {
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
    }

    [ComImport, Guid("F5EDCF5D-2A16-4C25-B772-4C4273DF87F7")]
    [TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    public interface _DGMPolygonGeometry
    {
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
    }

    [ComImport, Guid("E4EB56B2-BA14-42EE-B1CD-F4358A118A40")]
    [TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    public interface _DGMBoundaryGeometry
    {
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
    }

    [ComImport, Guid("4D8DEC39-DE5E-474C-BCD9-3A86842ADE92")]
    [TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    public interface _DGMCompositePolygonGeometry
    {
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
    }

    [ComImport, Guid("0D0F5F2C-B2B4-42DE-88C5-B5EA0AE5CB5A")]
    [TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    public interface _DGMArcGeometry
    {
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
    }

    [ComImport, Guid("8CEEED26-DCF1-4383-BDF8-D40880D43147")]
    [TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    public interface _DGMTextPointGeometry
    {
    }
}
