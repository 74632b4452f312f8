/*
 * Gives .NET code access to COM classes of a geographic media service, along with three integer
 * constant sets. Each class is marked ComImport, so new on it activates the COM object registered
 * under its Guid. Each extern method has no managed body: the runtime forwards the call to that
 * object, turns a failing HRESULT into an exception, and converts strings to and from BSTR and
 * interface arguments to COM interface pointers. The three pipe classes declare one shared set of
 * callback members, the geocoding directory service looks things up by dataset name, and
 * GeocodingDatasetClass reports a bounding box through ref arguments. The output-field constants
 * 1, 2, 4 and 8 are distinct bits, so they combine with bitwise OR; length | area gives 3.
 */
namespace Pelrenor.GeoMedia.GMService {
    
    
    /// <summary>
    /// Optional constants specified by the output information processing pipe.
    /// </summary>
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FHidden)]
    [System.Runtime.InteropServices.GuidAttribute("A6948F27-E6BA-11D2-A077-0800368EFF02")]
    public enum GeomInfoPipeConstants {
        
        /// <summary>
        /// Add the GeometricLength output field to the attribute table.
        /// </summary>
        GIPOutputGeometricLength = 1,
        
        /// <summary>
        /// Add the GeometricArea output field to the attribute table.
        /// </summary>
        GIPOutputGeometricArea = 2,
        
        /// <summary>
        /// Add the GeometricPerimiter Output field to the attribute table.
        /// </summary>
        GIPOutputGeometricPerimeter = 4,
        
        /// <summary>
        /// Add the GeometricAreaPerimSquaredRatio to the attribute table
        /// </summary>
        GIPOutputAreaPerimSqrdRatio = 8,
    }
    
    /// <summary>
    /// Because of ComImport, new GeometryInfoPipeClsClass() makes the runtime activate the COM
    /// class with this Guid, and the wrapper holds no fields of its own. ClassInterfaceType.None
    /// means no class interface is generated, so calls reach the object through the three listed
    /// interfaces, which the runtime queries from the COM object. FCanCreate marks it creatable and
    /// FHidden keeps it out of type library browsers.
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.GuidAttribute("A6948F26-E6BA-11D2-A077-0800368EFF02")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FCanCreate | System.Runtime.InteropServices.TypeLibTypeFlags.FHidden)]
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    public class GeometryInfoPipeClsClass : Pelrenor.GeoMedia.GMService._GeometryInfoPipeCls, GeometryInfoPipeCls, Pelrenor.GeoMedia.PDBPipe.IFieldProviderCallback {
        /// <summary>
        /// Bodiless SpecialName member that occupies interface slots not exposed by name here, so
        /// the members after it keep their COM positions. It offers no behavior to callers and
        /// should stay in place and unrenamed when the members around it are edited.
        /// </summary>
        [System.Runtime.CompilerServices.SpecialNameAttribute()] public virtual extern void _VtblGap7_3();
        
        /// <summary>
        /// InternalCall with no body means the runtime sends this call to the COM object, and
        /// FHidden only hides it from browsing tools, so it stays public. This and the seven
        /// members after it form the callback set that the other two pipe classes declare with the
        /// same signatures.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FHidden)]
        public virtual extern void SetupRecordset();
        
        /// <summary>
        /// AddedField is marshaled In as a COM interface pointer, so the COM object receives the
        /// caller's field and the caller's variable is not reassigned by the call.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FHidden)]
        public virtual extern void PopulateField([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] Pelrenor.GeoMedia.PDBPipe.GField AddedField);
        
        /// <summary>
        /// Takes and returns nothing, so the only way it can signal a problem is a failing HRESULT,
        /// which the runtime raises as an exception; a caller that must carry on after a failure
        /// needs a try/catch around it.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FHidden)]
        public virtual extern void ValidatePropertySet();
        
        /// <summary>
        /// Like RecordsetUpdateCalled below it, this is a call with no arguments; whatever it
        /// changes lives inside the COM object, not in this wrapper.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FHidden)]
        public virtual extern void RecordsetClosed();
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FHidden)]
        public virtual extern void RecordsetUpdateCalled();
        
        /// <summary>
        /// AddFieldsPipe arrives as an In interface pointer, so the COM side holds a pointer it can
        /// call into, while the caller's reference is left as it was.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FHidden)]
        public virtual extern void RecordsetLoaded([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] Pelrenor.GeoMedia.PDBPipe.AddFieldsPipe AddFieldsPipe);
        
        /// <summary>
        /// BeginCompletePass and EndCompletePass have no parameters, so any state between them is
        /// kept by the COM object rather than by managed fields.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FHidden)]
        public virtual extern void BeginCompletePass();
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FHidden)]
        public virtual extern void EndCompletePass();
    }
    
    /// <summary>
    /// Same shape as GeometryInfoPipeClsClass but bound to another Guid, so new creates a different
    /// COM class. It lacks FHidden, so unlike the two geometry pipes it is listed in type library
    /// browsers.
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.GuidAttribute("7438932A-A25F-11D1-B8AA-00609738317A")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FCanCreate)]
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    public class GraphicsTextPipeClass : Pelrenor.GeoMedia.GMService._GraphicsTextPipe, GraphicsTextPipe, Pelrenor.GeoMedia.PDBPipe.IFieldProviderCallback {
        [System.Runtime.CompilerServices.SpecialNameAttribute()] public virtual extern void _VtblGap7_3();
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FHidden)]
        public virtual extern void SetupRecordset();
        
        /// <summary>
        /// GField goes over as an In interface pointer, exactly as in the geometry pipes, and the
        /// argument variable is not reassigned.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FHidden)]
        public virtual extern void PopulateField([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] Pelrenor.GeoMedia.PDBPipe.GField AddedField);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FHidden)]
        public virtual extern void ValidatePropertySet();
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FHidden)]
        public virtual extern void RecordsetClosed();
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FHidden)]
        public virtual extern void RecordsetUpdateCalled();
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FHidden)]
        public virtual extern void RecordsetLoaded([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] Pelrenor.GeoMedia.PDBPipe.AddFieldsPipe AddFieldsPipe);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FHidden)]
        public virtual extern void BeginCompletePass();
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FHidden)]
        public virtual extern void EndCompletePass();
    }
    
    /// <summary>
    /// A third pipe wrapper with the same eight callback members. It is hidden and creatable like
    /// GeometryInfoPipeClsClass but has its own Guid, so it activates a separate COM class.
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.GuidAttribute("F3DE2199-6FC2-11D5-9276-0000E22B9EF0")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FCanCreate | System.Runtime.InteropServices.TypeLibTypeFlags.FHidden)]
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    public class GMGeometryInfoPipeClass : Pelrenor.GeoMedia.GMService._GMGeometryInfoPipe, GMGeometryInfoPipe, Pelrenor.GeoMedia.PDBPipe.IFieldProviderCallback {
        [System.Runtime.CompilerServices.SpecialNameAttribute()] public virtual extern void _VtblGap7_3();
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FHidden)]
        public virtual extern void SetupRecordset();
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FHidden)]
        public virtual extern void PopulateField([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] Pelrenor.GeoMedia.PDBPipe.GField AddedField);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FHidden)]
        public virtual extern void ValidatePropertySet();
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FHidden)]
        public virtual extern void RecordsetClosed();
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FHidden)]
        public virtual extern void RecordsetUpdateCalled();
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FHidden)]
        public virtual extern void RecordsetLoaded([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] Pelrenor.GeoMedia.PDBPipe.AddFieldsPipe AddFieldsPipe);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FHidden)]
        public virtual extern void BeginCompletePass();
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FHidden)]
        public virtual extern void EndCompletePass();
    }
    
    /// <summary>
    /// ComSourceInterfaces names the COM event interface that this class raises events through.
    /// Through __GeocodingDirectoryService_Event, handlers added in C# are connected to the COM
    /// object's connection point, so subscribing needs no hand-written sink.
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.GuidAttribute("0184AADC-1F16-4130-9764-EC4B2B13055B")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FCanCreate)]
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    [System.Runtime.InteropServices.ComSourceInterfacesAttribute("Pelrenor.GeoMedia.GMService.__GeocodingDirectoryService\x00\x00")]
    public class GeocodingDirectoryServiceClass : Pelrenor.GeoMedia.GMService._GeocodingDirectoryService, GeocodingDirectoryService, __GeocodingDirectoryService_Event {
        
        /// <summary>
        /// DatasetName is sent as a BSTR. SelectedDefinition is ref with In and Out, so the caller
        /// must pass an assignable variable. After return, that variable holds whatever definition
        /// the COM object wrote back, which may differ from the one passed in. The
        /// AddressTransformation comes back as an interface pointer.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.InteropServices.DispIdAttribute(1610809353)]
        public virtual extern Pelrenor.GeoMedia.GCHELPERSLib.AddressTransformation GetAddressTransformation([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string DatasetName, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] ref Pelrenor.GeoMedia.GCHELPERSLib.AddressDefinition SelectedDefinition);
        
        /// <summary>
        /// Returns the GeocodingDataset interface, the same interface GeocodingDatasetClass
        /// implements. A null string goes out as a null BSTR.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.InteropServices.DispIdAttribute(1610809347)]
        public virtual extern GeocodingDataset GetDatasetByName([System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] [System.Runtime.InteropServices.InAttribute()] string DatasetName);
        
        /// <summary>
        /// The same name lookup as GetDatasetByName, but the result is a GMCollection marshaled
        /// back as an interface pointer.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.InteropServices.DispIdAttribute(1610809348)]
        public virtual extern Pelrenor.GeoMedia.PClient.GMCollection GetAddressDefinitionsByDatasetName([System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] [System.Runtime.InteropServices.InAttribute()] string DatasetName);
        
        /// <summary>
        /// The return type is System.Array with no MarshalAs, so it comes back as a SAFEARRAY
        /// converted to a managed array whose element type the signature does not fix; callers
        /// index or cast the elements. The definition is ref In/Out, so it must be a variable and
        /// may be replaced by the call.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610809349)]
        public virtual extern System.Array GetDatasetNamesByAddressDefinition([System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref Pelrenor.GeoMedia.GCHELPERSLib.AddressDefinition AddressDefinition);
        
        /// <summary>
        /// FileName goes out as a BSTR. Nothing is returned, so a load failure can only surface as
        /// an exception from a failing HRESULT.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610809350)]
        public virtual extern void LoadDirectory([System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] [System.Runtime.InteropServices.InAttribute()] string FileName);
    }
    
    /// <summary>
    /// Hidden, creatable wrapper exposing one method. Like the others it keeps no managed state,
    /// and each new instance is its own COM object.
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.GuidAttribute("80E1B3D9-95B7-48F1-98C9-A12E593B2B41")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FCanCreate | System.Runtime.InteropServices.TypeLibTypeFlags.FHidden)]
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    public class MapViewTooltipClass : Pelrenor.GeoMedia.GMService._MapViewTooltip, MapViewTooltip {
        
        /// <summary>
        /// The located objects go in as one interface pointer. The method returns nothing, so any
        /// result of the processing stays with the COM object.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610809344)]
        public virtual extern void ProcessTooltip([System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] [System.Runtime.InteropServices.InAttribute()] Pelrenor.GeoMedia.PView.LocatedObjectsCollection myLocatedObjects);
    }
    
    /// <summary>
    /// Values are separate bits, so node kinds combine with bitwise OR: gmitQueries |
    /// gmitCategories gives 5, and all five together give 31. The enum has no [Flags] attribute, so
    /// ToString on a combined value such as 5 prints the number rather than member names.
    /// </summary>
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FHidden)]
    [System.Runtime.InteropServices.GuidAttribute("DCAFDB4C-5870-45AD-ABCC-1386AD380F12")]
    public enum ItemsVisibleConstants {
        
        /// <summary>
        /// Query type nodes will be visible.
        /// </summary>
        gmitQueries = 1,
        
        /// <summary>
        /// Connection type nodes will be visible.
        /// </summary>
        gmitConnections = 2,
        
        /// <summary>
        /// Category type nodes will be visible.
        /// </summary>
        gmitCategories = 4,
        
        /// <summary>
        /// Reference type nodes will be visible.
        /// </summary>
        gmitReferenceFeatures = 8,
        
        /// <summary>
        /// Selected set type nodes will be visible.
        /// </summary>
        gmitSelectSet = 16,
    }
    
    /// <summary>
    /// A plain sequence from 1 to 21 rather than bit values, so members are chosen one at a time,
    /// not combined. No member equals 0, so default(ImageIndexConstants) matches none of them.
    /// </summary>
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FHidden)]
    [System.Runtime.InteropServices.GuidAttribute("619CC58D-C819-4790-BCFD-6B239403D8F2")]
    public enum ImageIndexConstants {
        
        /// <summary>
        /// Lowest value; each following member is one higher, ending at 21.
        /// </summary>
        gmtvimgDefault = 1,
        
        gmtvimgCategory = 2,
        
        gmtvimgConnection = 3,
        
        gmtvimgArea = 4,
        
        gmtvimgSpatialAny = 5,
        
        gmtvimgCoverage = 6,
        
        gmtvimgGraphicText = 7,
        
        gmtvimgLine = 8,
        
        gmtvimgNonGraphic = 9,
        
        gmtvimgPoint = 10,
        
        gmtvimgQuery = 11,
        
        gmtvimgQueries = 12,
        
        gmtvimgSelObject = 13,
        
        gmtvimgReferenceFeatures = 14,
        
        gmtvimgQueryClosed = 15,
        
        gmtvimgStaticQueues = 16,

        gmtvimgQueue = 17,

        gmtvimgStaticQueue = 18,

        gmtvimgSubQueue = 19,

        gmtvimgStaticSubQueue = 20,

        gmtvimgQueues = 21,
    }
    
    /// <summary>
    /// Creatable wrapper for a dataset object. GetDatasetByName on the directory service returns
    /// the GeocodingDataset interface that this class implements.
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.GuidAttribute("954705CC-AB5F-4CBA-AAA2-9948C1809BF2")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FCanCreate)]
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    public class GeocodingDatasetClass : Pelrenor.GeoMedia.GMService._GeocodingDataset, GeocodingDataset {
        
        /// <summary>
        /// All four doubles are ref with In and Out, so C# requires initialized variables, and
        /// after the call they hold whatever the COM object wrote. The return is a VARIANT
        /// (UnmanagedType.Struct) unboxed into object, so its runtime type is set by the COM side.
        /// Example: double x0 = 0, y0 = 0, x1 = 0, y1 = 0; ds.GetBoundingBox(ref x0, ref y0, ref
        /// x1, ref y1); the four variables carry the box afterwards.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)]
        [System.Runtime.InteropServices.DispIdAttribute(1610809353)]
        public virtual extern object GetBoundingBox([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref double xMin, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref double yMin, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref double xMax, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref double yMax);
    }
}
