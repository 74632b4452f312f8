/*
 * Declares the creatable COM interfaces of the GMService classes, the dispatch-only source
 * interfaces whose members raise events, delegates that mirror those members, and empty event
 * interfaces that tie each source interface to its provider type. Each creatable interface carries
 * ComImport and CoClass, so C# compiles new AutoPanService() into creating an AutoPanServiceClass
 * and returns it typed as the interface. A creatable interface that also inherits an *_Event
 * interface lets one reference both call the service and reach the provider's add and remove
 * methods.
 */
namespace Pelrenor.GeoMedia.GMService
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    // Creatable interfaces of the GMService coclasses, in the form of the generated declarations:
    // each carries the IID of its class's default interface and [CoClass] of the class.

    [ComImport, Guid("5913DCBF-31FD-4549-BB85-DFC82D576EFE"), CoClass(typeof(ApplySpatialFilterServiceClass))]
    public interface ApplySpatialFilterService : _ApplySpatialFilterService
    {
    }

    /// <summary>
    /// The GUID must match the class's default interface exactly, because a cast or call on this
    /// interface asks the COM object for this IID and fails if the object does not supply it.
    /// </summary>
    [ComImport, Guid("11FA022F-F351-11D2-800E-00104B62BC40"), CoClass(typeof(AttachTableServiceClass))]
    public interface AttachTableService : _AttachTableService
    {
    }

    /// <summary>
    /// AutoPanService inherits both the default interface and __AutoPanService_Event, so one
    /// reference exposes the service members and also connects to Panned through the provider named
    /// on that event interface.
    /// </summary>
    [ComImport, Guid("74389326-A25F-11D1-B8AA-00609738317A"), CoClass(typeof(AutoPanServiceClass))]
    public interface AutoPanService : _AutoPanService, __AutoPanService_Event
    {
    }

    [ComImport, Guid("A6948F28-E6BA-11D2-A077-0800368EFF02"), CoClass(typeof(CoordGeocodePipeClass))]
    public interface CoordGeocodePipe : _CoordGeocodePipe
    {
    }

    [ComImport, Guid("C2325999-42E3-48F9-8C54-0F7D648AB31F"), CoClass(typeof(FeatureTreeviewServiceClass))]
    public interface FeatureTreeviewService : _FeatureTreeviewService
    {
    }

    /// <summary>
    /// Guid strings are parsed without regard to case, so the lowercase hex digits here name the
    /// same IID that uppercase digits would.
    /// </summary>
    [ComImport, Guid("7438931A-A25F-11d1-B8AA-00609738317A"), CoClass(typeof(FieldPropertyClass))]
    public interface FieldProperty : _FieldProperty
    {
    }

    [ComImport, Guid("359AADC3-8505-4C27-BC4D-BE56E2B126D3"), CoClass(typeof(GeocodingDatasetClass))]
    public interface GeocodingDataset : _GeocodingDataset
    {
    }

    /// <summary>
    /// This carries the same IID as _GeocodingDirectoryService, so the creatable interface and the
    /// default interface it inherits resolve to one COM interface.
    /// </summary>
    [ComImport, Guid("2DDD8215-C1AE-4E62-A1BF-3ABF42E1EB3C"), CoClass(typeof(GeocodingDirectoryServiceClass))]
    public interface GeocodingDirectoryService : _GeocodingDirectoryService, __GeocodingDirectoryService_Event
    {
    }

    [ComImport, Guid("A6948F25-E6BA-11D2-A077-0800368EFF02"), CoClass(typeof(GeometryInfoPipeClsClass))]
    public interface GeometryInfoPipeCls : _GeometryInfoPipeCls
    {
    }

    [ComImport, Guid("F3DE2198-6FC2-11D5-9276-0000E22B9EF0"), CoClass(typeof(GMGeometryInfoPipeClass))]
    public interface GMGeometryInfoPipe : _GMGeometryInfoPipe
    {
    }

    [ComImport, Guid("74389329-A25F-11D1-B8AA-00609738317A"), CoClass(typeof(GraphicsTextPipeClass))]
    public interface GraphicsTextPipe : _GraphicsTextPipe
    {
    }

    [ComImport, Guid("B18AFF3A-66E7-4B48-BD94-8A65881CBB0E"), CoClass(typeof(MapViewTooltipClass))]
    public interface MapViewTooltip : _MapViewTooltip
    {
    }

    // Source interfaces (IIDs as their event providers name them), with the members that their
    // sink helpers implement, and the delegates that the sink helpers call.
    [ComImport, Guid("74389328-A25F-11D1-B8AA-00609738317A"), InterfaceType(ComInterfaceType.InterfaceIsIDispatch), TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDispatchable)]
    public interface __AutoPanService
    {
        /// <summary>
        /// On an IDispatch-only interface the call is matched by DispId, not by member position, so
        /// this DispId of 1 must stay in step with the dispatch id the source uses.
        /// </summary>
        [DispId(1), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void Panned([In, Out, MarshalAs(UnmanagedType.Struct)] ref object Origin, [In] int WindowX, [In] int WindowY);
    }

    [ComImport, Guid("3F57C886-3A25-4FCB-B279-F104A490E68B"), InterfaceType(ComInterfaceType.InterfaceIsIDispatch), TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDispatchable)]
    public interface __GeocodingDirectoryService
    {
        /// <summary>
        /// isSent is by ref with In and Out, so a value that a handler assigns to it is marshalled
        /// back to the source when the call returns.
        /// </summary>
        [DispId(1), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void ErrOccured([In] int errNum, [In, MarshalAs(UnmanagedType.BStr)] string Description, [In, MarshalAs(UnmanagedType.BStr)] string Source, [In, Out] ref bool isSent);
    }

    [ComImport, Guid("74389317-A25F-11D1-B8AA-00609738317A"), InterfaceType(ComInterfaceType.InterfaceIsIDispatch), TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDispatchable)]
    public interface __PreferenceSet
    {
        /// <summary>
        /// All four parameters are In and Out by ref, so a handler can rewrite Name, pValue, Type
        /// or Owner and each change goes back to the caller; pValue travels as a VARIANT.
        /// </summary>
        [DispId(1), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void Change([In, Out, MarshalAs(UnmanagedType.BStr)] ref string Name, [In, Out, MarshalAs(UnmanagedType.Struct)] ref object pValue, [In, Out] ref short Type, [In, Out] ref short Owner);
    }

    /// <summary>
    /// The delegate mirrors Panned parameter for parameter with the same marshalling, so a sink can
    /// hand its arguments straight through. ComVisible false keeps the delegate out of COM.
    /// </summary>
    [ComVisible(false)]
    public delegate void __AutoPanService_PannedEventHandler([In, Out, MarshalAs(UnmanagedType.Struct)] ref object Origin, [In] int WindowX, [In] int WindowY);

    [ComVisible(false)]
    public delegate void __GeocodingDirectoryService_ErrOccuredEventHandler([In] int errNum, [In, MarshalAs(UnmanagedType.BStr)] string Description, [In, MarshalAs(UnmanagedType.BStr)] string Source, [In, Out] ref bool isSent);

    /// <summary>
    /// Like Change, this takes four ref parameters, so a handler's writes reach the variables that
    /// the sink passed in.
    /// </summary>
    [ComVisible(false)]
    public delegate void __PreferenceSet_ChangeEventHandler([In, Out, MarshalAs(UnmanagedType.BStr)] ref string Name, [In, Out, MarshalAs(UnmanagedType.Struct)] ref object pValue, [In, Out] ref short Type, [In, Out] ref short Owner);

    // Event interfaces of the source interfaces. Each event provider supplies the add_/remove_
    // methods by name; no file here subscribes through them, so they declare no events.
    [ComVisible(false), ComEventInterface(typeof(__AutoPanService), typeof(__AutoPanService_EventProvider)), TypeLibType(TypeLibTypeFlags.FHidden)]
    public interface __AutoPanService_Event
    {
    }

    [ComVisible(false), ComEventInterface(typeof(__GeocodingDirectoryService), typeof(__GeocodingDirectoryService_EventProvider)), TypeLibType(TypeLibTypeFlags.FHidden)]
    public interface __GeocodingDirectoryService_Event
    {
    }

    [ComVisible(false), ComEventInterface(typeof(__PreferenceSet), typeof(__PreferenceSet_EventProvider)), TypeLibType(TypeLibTypeFlags.FHidden)]
    public interface __PreferenceSet_Event
    {
    }
}
