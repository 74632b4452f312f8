// Declarations of types that this library's generated files name but no file of the library holds.
// Written in the form of the generated declarations beside them (GUIDs of new types invented), holding
// only the members that the project's files use.
namespace Pelrenor.GeoMedia.PClient
{
    using System;
    using System.Runtime.InteropServices;
    using System.Runtime.CompilerServices;

    /// <summary>
    /// Because of the CoClass attribute, "new Connection()" creates a ConnectionClass object. The
    /// interface declares no members of its own, so all its methods and events come from
    /// DGMConnection and DGMConnectionEvents_Event on the same reference.
    /// </summary>
    [ComImport, Guid("9080FAC0-A5E5-4324-9A9E-D5EB4AF21948")]
    [CoClass(typeof(ConnectionClass))]
    public interface Connection : DGMConnection, DGMConnectionEvents_Event
    {
    }

    public partial class ConnectionClass
    {
        /// <summary>
        /// This part of the partial class adds only a read-only Database getter; the runtime
        /// forwards the call to the COM object by DispId and wraps the returned interface pointer
        /// as GDatabase.
        /// </summary>
        [DispId(1610743848)]
        public virtual extern GDatabase Database { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [return: MarshalAs(UnmanagedType.Interface)] get; }
    }

    /// <summary>
    /// "new ConnectionWizard()" creates a ConnectionWizardClass object, and the result is used
    /// through the IGMConnectWiz members.
    /// </summary>
    [ComImport, Guid("D1E81A68-C5AE-4CA7-AEC7-874804AD9D6F")]
    [CoClass(typeof(ConnectionWizardClass))]
    public interface ConnectionWizard : IGMConnectWiz
    {
    }

    /// <summary>
    /// Events and members are combined as in Connection, and "new Connections()" creates a
    /// ConnectionsClass object.
    /// </summary>
    [ComImport, Guid("4AE3B553-8199-47FB-AD3B-BDACC5563B59")]
    [CoClass(typeof(ConnectionsClass))]
    public interface Connections : DGMConnections, DGMConnectionsEvents_Event
    {
    }

    /// <summary>
    /// "new DBAdvisor()" creates a DBAdvisorClass object, which is used through IDBAdvisor.
    /// </summary>
    [ComImport, Guid("C9F223B1-F2F3-4336-8448-21D0AA057DF3")]
    [CoClass(typeof(DBAdvisorClass))]
    public interface DBAdvisor : IDBAdvisor
    {
    }

    /// <summary>
    /// ComEventInterface pairs the DGMConnectionEvents source interface with its event provider
    /// type. ComVisible(false) keeps this interface out of COM's view. It declares no events, so
    /// nothing can be subscribed through it directly.
    /// </summary>
    [ComEventInterface(typeof(DGMConnectionEvents), typeof(DGMConnectionEvents_EventProvider))]
    [TypeLibType(TypeLibTypeFlags.FHidden)]
    [ComVisible(false)]
    public interface DGMConnectionEvents_Event
    {
    }

    /// <summary>
    /// Hidden and not COM-visible, with no members. It is used only as a base of Connections.
    /// </summary>
    [TypeLibType(TypeLibTypeFlags.FHidden)]
    [ComVisible(false)]
    public interface DGMConnectionsEvents_Event
    {
    }

    /// <summary>
    /// Declares no members, so a reference to it can only be held, passed on or cast to another
    /// interface.
    /// </summary>
    [ComImport, Guid("FB2BE3A4-E17D-47A2-AC18-FAC36E478FD6")]
    [TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    public interface DGMServerTransService
    {
    }

    /// <summary>
    /// Also declares no members, so it serves only as the base that SnapService names.
    /// </summary>
    [ComImport, Guid("46FC26EE-5C7D-42FB-A8B4-902C27AEB14B")]
    [TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    public interface DGMSnapService
    {
    }

    /// <summary>
    /// Declares no members, so it serves only as the base that SpatialFilters names.
    /// </summary>
    [ComImport, Guid("93FDCCE6-0045-4B20-B852-38EF19A2A236")]
    [TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    public interface DGMSpatialFilters
    {
    }

    /// <summary>
    /// Declares no members. Its GUID is the only thing a cast to it checks.
    /// </summary>
    [ComImport, Guid("E9D8E7A9-A741-4742-877D-6F995758CDD8")]
    [TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    public interface GDOServerRegEntry
    {
    }

    /// <summary>
    /// "new GMCollection()" creates a GMCollectionClass object, which is used through
    /// _GMCollection.
    /// </summary>
    [ComImport, Guid("DE88F373-BC9A-4F92-84F8-8800BB3EB43B")]
    [CoClass(typeof(GMCollectionClass))]
    public interface GMCollection : _GMCollection
    {
    }

    /// <summary>
    /// "new GMCollectionReadOnly()" creates a GMCollectionReadOnlyClass object.
    /// </summary>
    [ComImport, Guid("6377BC41-5A71-43A8-80BF-50D4DAE2CB8A")]
    [CoClass(typeof(GMCollectionReadOnlyClass))]
    public interface GMCollectionReadOnly : _GMCollectionReadOnly
    {
    }

    /// <summary>
    /// "new GMGeomTransform()" creates a GMGeomTransformClass object, which is used through
    /// IGMTransformGeometry.
    /// </summary>
    [ComImport, Guid("38A0A139-608F-47FC-904B-F9880CBC4715")]
    [CoClass(typeof(GMGeomTransformClass))]
    public interface GMGeomTransform : IGMTransformGeometry
    {
    }

    /// <summary>
    /// "new GMLogService()" creates a GMLogServiceClass object.
    /// </summary>
    [ComImport, Guid("E5BC1988-F81E-4C6E-BEDC-0F6C5CDC7F9D")]
    [CoClass(typeof(GMLogServiceClass))]
    public interface GMLogService : IGMLogService
    {
    }

    /// <summary>
    /// A named property value that IGMProperties.Append takes and Remove hands back.
    /// </summary>
    [ComImport, Guid("8E1B6C52-3C0F-4D7A-9B6E-2F4A1C7D9E30")]
    [CoClass(typeof(GMPropertyClass))]
    public interface GMProperty : DGMProperty
    {
    }

    /// <summary>
    /// Because of ComImport, "new GMPropertyClass()" asks COM to create the object with this CLSID.
    /// ClassInterfaceType.None means no class interface is exposed, so COM clients see only
    /// DGMProperty.
    /// </summary>
    [ComImport, Guid("40B7F371-5610-45B2-AA93-F3D39BC33C75")]
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    [ClassInterface(ClassInterfaceType.None)]
    public class GMPropertyClass : DGMProperty, GMProperty
    {
        /// <summary>
        /// The string is marshaled as a BSTR in both directions. DispId 1 must stay the same as the
        /// one on DGMProperty.Name.
        /// </summary>
        [DispId(1)]
        public virtual extern string Name { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [return: MarshalAs(UnmanagedType.BStr)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [param: In, MarshalAs(UnmanagedType.BStr)] set; }

        /// <summary>
        /// DispId 0 makes Value the default member for late-bound callers. The value is passed as a
        /// VARIANT, so any boxed type can cross.
        /// </summary>
        [DispId(0)]
        public virtual extern object Value { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [return: MarshalAs(UnmanagedType.Struct)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [param: In, MarshalAs(UnmanagedType.Struct)] set; }
    }

    /// <summary>
    /// Uses the same GUID as GMProperty, so a cast to either interface asks the object for the same
    /// IID.
    /// </summary>
    [ComImport, Guid("8E1B6C52-3C0F-4D7A-9B6E-2F4A1C7D9E30")]
    [TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    public interface DGMProperty
    {
        /// <summary>
        /// Must keep the same DispId as GMPropertyClass.Name, since late-bound calls go by that
        /// number.
        /// </summary>
        [DispId(1)]
        string Name { [return: MarshalAs(UnmanagedType.BStr)] get; [param: In, MarshalAs(UnmanagedType.BStr)] set; }

        /// <summary>
        /// DispId 0 makes this the default property.
        /// </summary>
        [DispId(0)]
        object Value { [return: MarshalAs(UnmanagedType.Struct)] get; [param: In, MarshalAs(UnmanagedType.Struct)] set; }
    }

    /// <summary>
    /// "new GeometryConstructionService()" creates a GeometryConstructionServiceClass object.
    /// </summary>
    [ComImport, Guid("EAA576DC-19B0-440E-80E5-A60E39D20A42")]
    [CoClass(typeof(GeometryConstructionServiceClass))]
    public interface GeometryConstructionService : DGMGeometryConstructionService
    {
    }

    /// <summary>
    /// "new GeometryDigitizeService()" creates a GeometryDigitizeServiceClass object.
    /// </summary>
    [ComImport, Guid("206DF75D-541A-4915-A0B5-A4E18DAC11CA")]
    [CoClass(typeof(GeometryDigitizeServiceClass))]
    public interface GeometryDigitizeService : _DGMGeometryDigitizeService
    {
    }

    /// <summary>
    /// "new GeometryIO()" creates a GeometryIOClass object.
    /// </summary>
    [ComImport, Guid("BCCDC7F0-0849-47C7-A90C-9809A9301A0F")]
    [CoClass(typeof(GeometryIOClass))]
    public interface GeometryIO : _DGMGeometryIO
    {
    }

    /// <summary>
    /// Creatable, but it implements only member-less interfaces, so this side has nothing to call
    /// on it.
    /// </summary>
    [ComImport, Guid("85F5080C-8F34-4F05-A788-DF0B0E9FEBBF")]
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    [ClassInterface(ClassInterfaceType.None)]
    public class GeometryIOClass : _DGMGeometryIO, GeometryIO
    {
    }

    /// <summary>
    /// Declares no members.
    /// </summary>
    [ComImport, Guid("6D457ACD-B38C-4453-B6EA-81086335DE18")]
    [TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    public interface _DGMGeometryIO
    {
    }

    /// <summary>
    /// "new MeasurementDisplay()" creates a MeasurementDisplayClass object, which is used through
    /// IGMMeasurementDisplay2.
    /// </summary>
    [ComImport, Guid("752F5646-5C86-4AC6-8F5B-BC7B3C277E1F")]
    [CoClass(typeof(MeasurementDisplayClass))]
    public interface MeasurementDisplay : IGMMeasurementDisplay2
    {
    }

    /// <summary>
    /// "new MeasurementService()" creates a MeasurementServiceClass object.
    /// </summary>
    [ComImport, Guid("F48F521B-B77F-43D2-BF35-83A2B7A11D15")]
    [CoClass(typeof(MeasurementServiceClass))]
    public interface MeasurementService : DGMMeasurementService2
    {
    }

    /// <summary>
    /// The pipe that Connection.CreateOriginatingPipe hands out: it reads one table (optionally
    /// filtered) of the connection's warehouse and exposes the rows as OutputRecordset.
    /// </summary>
    [ComImport, Guid("767E2BAF-2420-4EC7-80E6-DA5B252260D2")]
    public interface OriginatingPipe : DGMOriginatingPipe
    {
    }

    /// <summary>
    /// Three writable string settings and one read-only result. The DispIds 1 to 4 are what
    /// late-bound callers use.
    /// </summary>
    [ComImport, Guid("40B80494-19ED-45FD-94B7-FE72C14190F0")]
    [TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    public interface DGMOriginatingPipe
    {
        /// <summary>
        /// Names the table that the pipe reads.
        /// </summary>
        [DispId(1)]
        string Table { [return: MarshalAs(UnmanagedType.BStr)] get; [param: In, MarshalAs(UnmanagedType.BStr)] set; }

        /// <summary>
        /// Names the field that holds the geometry.
        /// </summary>
        [DispId(2)]
        string GeometryFieldName { [return: MarshalAs(UnmanagedType.BStr)] get; [param: In, MarshalAs(UnmanagedType.BStr)] set; }

        /// <summary>
        /// Plain string with no parsing on this side, so a malformed filter surfaces only when COM
        /// evaluates it.
        /// </summary>
        [DispId(3)]
        string Filter { [return: MarshalAs(UnmanagedType.BStr)] get; [param: In, MarshalAs(UnmanagedType.BStr)] set; }

        /// <summary>
        /// No setter is declared, so callers can only read the recordset, never replace it.
        /// </summary>
        [DispId(4)]
        GRecordset OutputRecordset { [return: MarshalAs(UnmanagedType.Interface)] get; }
    }

    /// <summary>
    /// Has no CoClass attribute, so "new PageSetup()" does not compile, and instances must come
    /// back from a COM call.
    /// </summary>
    [ComImport, Guid("FB1A3385-7F11-4029-83C8-EFE45C3874AF")]
    public interface PageSetup : IGMPageSetup
    {
    }

    /// <summary>
    /// "new Print()" creates a PrintClass object, which is used through IGMPrint.
    /// </summary>
    [ComImport, Guid("A5E8CFF7-2E78-4CBC-AC0B-5B8693E26151")]
    [CoClass(typeof(PrintClass))]
    public interface Print : IGMPrint
    {
    }

    /// <summary>
    /// "new SaveAsFileDialog()" creates a SaveAsFileDialogClass object.
    /// </summary>
    [ComImport, Guid("D4251741-6D1C-4745-AEA0-A03BA4E32D27")]
    [CoClass(typeof(SaveAsFileDialogClass))]
    public interface SaveAsFileDialog : _DGMSaveAsFileDialog
    {
    }

    /// <summary>
    /// "new ServerTransService()" creates a ServerTransServiceClass object.
    /// </summary>
    [ComImport, Guid("CF2D7BC0-566D-43C6-ACDB-5ECE8D7CA34D")]
    [CoClass(typeof(ServerTransServiceClass))]
    public interface ServerTransService : DGMServerTransService
    {
    }

    /// <summary>
    /// "new SnapService()" creates a SnapServiceClass object.
    /// </summary>
    [ComImport, Guid("8BCC0F42-A6F0-47E5-AB41-C853B195374E")]
    [CoClass(typeof(SnapServiceClass))]
    public interface SnapService : DGMSnapService
    {
    }

    /// <summary>
    /// Has no CoClass and no members, so it is only a type that references can be held as.
    /// </summary>
    [ComImport, Guid("DAD7F067-A9C2-4FE6-9CDA-C5E2002EA703")]
    [TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    public interface SpatialFilter
    {
    }

    /// <summary>
    /// "new SpatialFilters()" creates a SpatialFiltersClass object.
    /// </summary>
    [ComImport, Guid("C64A8AE0-4439-40B8-B893-9820499A942A")]
    [CoClass(typeof(SpatialFiltersClass))]
    public interface SpatialFilters : DGMSpatialFilters
    {
    }

    /// <summary>
    /// "new StatisticsService()" creates a StatisticsServiceClass object.
    /// </summary>
    [ComImport, Guid("6D26345D-5689-4AE8-B781-06E6D452FA49")]
    [CoClass(typeof(StatisticsServiceClass))]
    public interface StatisticsService : _DGMStatisticsService
    {
    }

    /// <summary>
    /// Binds _DDocSelectedObjectsEvents to its event provider type. It declares no events here.
    /// </summary>
    [ComEventInterface(typeof(_DDocSelectedObjectsEvents), typeof(_DDocSelectedObjectsEvents_EventProvider))]
    [TypeLibType(TypeLibTypeFlags.FHidden)]
    [ComVisible(false)]
    public interface _DDocSelectedObjectsEvents_Event
    {
    }

    /// <summary>
    /// Declares no members.
    /// </summary>
    [ComImport, Guid("B2441382-24FF-47AD-A4C9-4124D0B0992A")]
    [TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    public interface _DGMSaveAsFileDialog
    {
    }

    /// <summary>
    /// Declares no members.
    /// </summary>
    [ComImport, Guid("5B9A5B16-5F33-4AD8-A690-2491938B33BB")]
    [TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    public interface _DGMStatisticsService
    {
    }

    /// <summary>
    /// Joins property access with the Change event, so a single GMProperties reference can both
    /// read and write properties and subscribe to changes.
    /// </summary>
    [ComImport, Guid("4FD5CDDF-1A18-4803-ACAC-3BC571286D7E")]
    [CoClass(typeof(GMPropertiesClass))]
    public interface GMProperties : IGMProperties, ExtendedPropertySetEvents_Event
    {
    }

    /// <summary>
    /// Properties are looked up by name at run time, so a misspelled name fails only inside the COM
    /// call.
    /// </summary>
    [ComImport, Guid("8AAB7F80-F9DF-4A8C-8BB8-A864657A1598")]
    [TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    public interface ExtendedPropertySet
    {
        /// <summary>
        /// Returns a VARIANT, so callers must cast the result to the type they expect.
        /// </summary>
        [DispId(1610743808)]
        [return: MarshalAs(UnmanagedType.Struct)]
        object GetValue([In, MarshalAs(UnmanagedType.BStr)] string PropertyName);

        /// <summary>
        /// Returns the int from COM unchanged; this side does not interpret it.
        /// </summary>
        [DispId(1610743809)]
        int SetValue([In, MarshalAs(UnmanagedType.BStr)] string PropertyName, [In, MarshalAs(UnmanagedType.Struct)] object Value);
    }

    /// <summary>
    /// InterfaceIsIDispatch makes this a pure dispinterface. Events arrive through IDispatch by
    /// DispId, so a sink has to keep Change at DispId 1.
    /// </summary>
    [ComImport, Guid("3A15CDA0-440A-11D1-9811-0060972D9DB7")]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    [TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDispatchable)]
    public interface ExtendedPropertySetEvents
    {
        /// <summary>
        /// changeType is a short and is not checked against any set of values on this side.
        /// </summary>
        [DispId(1)]
        void Change([In, MarshalAs(UnmanagedType.BStr)] string propertyName, [In, MarshalAs(UnmanagedType.Struct)] object propertyValue, [In] short changeType);
    }

    /// <summary>
    /// Its parameters match Change one for one, so a handler with this signature receives the same
    /// three values.
    /// </summary>
    [ComVisible(false)]
    public delegate void ExtendedPropertySetEvents_ChangeEventHandler([In, MarshalAs(UnmanagedType.BStr)] string propertyName, [In, MarshalAs(UnmanagedType.Struct)] object propertyValue, [In] short changeType);

    /// <summary>
    /// Binds ExtendedPropertySetEvents to its event provider type. It declares no events itself.
    /// </summary>
    [ComEventInterface(typeof(ExtendedPropertySetEvents), typeof(ExtendedPropertySetEvents_EventProvider))]
    [TypeLibType(TypeLibTypeFlags.FHidden)]
    [ComVisible(false)]
    public interface ExtendedPropertySetEvents_Event
    {
    }
}
