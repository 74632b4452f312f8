/*
 * Declares the COM contract of a map control in three parts. The dual interface _geoMapControl
 * carries the calls a host makes. The IDispatch-only interface __geoMapControl lists the three
 * events the control raises. Three parameterless delegates give those events a managed shape.
 * Events travel from the control into a sink that implements __geoMapControl, and that sink
 * invokes one of the delegates. Calls on the control pass plain shorts, ints, doubles, bools and
 * BStr strings, and many of them pick their target by a short index.
 */
namespace TeldaRio
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    using System.Runtime.Versioning;

    [ComImport, ComConversionLoss, TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDispatchable | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible), Guid("f9e675a5-33f4-4002-a119-0a882a66b922")]
    public interface _geoMapControl
    {
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6003000f)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string GetFullExtent();

        /// <summary>
        /// The three string arguments are optional, so callers may leave them out and get the
        /// declared defaults; because each is [In, Out] by reference, it may also come back
        /// changed.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030010)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string SelectFeature([In] short WarehouseServerType, [Optional, DefaultParameterValue(""), MarshalAs(UnmanagedType.BStr), In, Out] ref string Warehouse, [Optional, MarshalAs(UnmanagedType.BStr), DefaultParameterValue(""), In, Out] ref string Feature, [MarshalAs(UnmanagedType.BStr), DefaultParameterValue(""), Optional, In, Out] ref string ConnectionInfo);

        /// <summary>
        /// The handle named hwnd is passed as a 32-bit int.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030013)]
        void Init([In] int hwnd);

        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030015)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string GetLatLongExtent();

        /// <summary>
        /// The four edges are positional doubles in the order west, south, east, north, so swapping
        /// two of them still compiles but describes a different box.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030017)]
        void SetBoundingBox([In] double west, [In] double south, [In] double east, [In] double north);

        /// <summary>
        /// The box comes back as one BStr rather than four doubles, so a caller that needs numbers
        /// has to parse the string, as with GetFullExtent and GetLatLongExtent.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030018)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string GetBoundingBox();

        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6003001b)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string GetAttributes([In] short index);

        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6003001c)]
        void CreateSnapShot([In, MarshalAs(UnmanagedType.BStr)] string filePath);

        /// <summary>
        /// getShapeType, GetShapeCount, GetFeatureColor and SetFeatureColor pick their target by a
        /// short index, as AddFeature and RemoveFeature do.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6003001d)]
        short getShapeType([In] short index);

        [DispId(0x6003001e), MethodImpl(MethodImplOptions.InternalCall)]
        int GetShapeCount([In] short index);

        /// <summary>
        /// A color travels as a 32-bit int in both directions, so the value GetFeatureColor returns
        /// has the same form SetFeatureColor accepts.
        /// </summary>
        [DispId(0x6003001f), MethodImpl(MethodImplOptions.InternalCall)]
        int GetFeatureColor([In] short index);

        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030020)]
        void SetFeatureColor([In] short index, [In] int vNewValue);

        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030024)]
        void UpdateMap();

        [DispId(0x60030026), MethodImpl(MethodImplOptions.InternalCall)]
        void RemoveFeature([In] short index);

        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030028)]
        void EnableSearchBoundingCoordinates([In] bool state);

        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030029)]
        [return: MarshalAs(UnmanagedType.Interface)]
        Pelrenor.GeoMedia.PView.Legend GetLegend();

        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6003002a)]
        void AddFeature([In] short index, [In] short ServerType, [In, MarshalAs(UnmanagedType.BStr)] string Warehouse, [In, MarshalAs(UnmanagedType.BStr)] string Feature, [In, MarshalAs(UnmanagedType.BStr)] string sConnectInfo);

        /// <summary>
        /// The index is passed by reference here and in AttributeAvailable, so the COM side may
        /// rewrite the caller's variable as well as return a bool.
        /// </summary>
        [DispId(0x6003002c), MethodImpl(MethodImplOptions.InternalCall)]
        bool ShapeCountAvailable([In, Out] ref short index);

        [DispId(0x6003002d), MethodImpl(MethodImplOptions.InternalCall)]
        bool AttributeAvailable([In, Out] ref short index);

        /// <summary>
        /// SetGeographic and SetProjection both take resolution, angular units and storage X and Y;
        /// SetProjection adds datum, projection and zone as short codes.
        /// </summary>
        [DispId(0x60030031), MethodImpl(MethodImplOptions.InternalCall)]
        void SetGeographic([In] double resolution, [In, MarshalAs(UnmanagedType.BStr)] string angUnits, [In] double storageX, [In] double storageY);

        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030032)]
        void SetProjection([In] short datum, [In] short projection, [In] short zone, [In] double resolution, [In, MarshalAs(UnmanagedType.BStr)] string angUnits, [In] double storageX, [In] double storageY);

        /// <summary>
        /// Unlike most per-index calls, this one takes its index by reference.
        /// </summary>
        [DispId(0x60030034), MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string getLayerExtent([In, Out] ref short index);

        /// <summary>
        /// get_SendErrorsToMap and set_SendErrorsToMap share DispId 0x68030003 and form one
        /// property, whose setter receives its value by reference.
        /// </summary>
        [SpecialName, DispId(0x68030003), MethodImpl(MethodImplOptions.InternalCall)]
        bool get_SendErrorsToMap();

        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x68030003), SpecialName]
        void set_SendErrorsToMap([In, Out] ref bool p0);

        /// <summary>
        /// ErrorMessage is a second property pair, on DispId 0x68030002, whose setter passes the
        /// string by reference as a BStr.
        /// </summary>
        [DispId(0x68030002), MethodImpl(MethodImplOptions.InternalCall), SpecialName]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_ErrorMessage();

        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x68030002), SpecialName]
        void set_ErrorMessage([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);
    }

    /// <summary>
    /// These delegates are hidden from COM; they only carry managed handlers, which
    /// __geoMapControl_SinkHelper calls when the matching event arrives.
    /// </summary>
    [ComVisible(false)]
    public delegate void __geoMapControl_BoxDrawnEventHandler();

    [ComVisible(false)]
    public delegate void __geoMapControl_MapEmptyEventHandler();

    [ComVisible(false)]
    public delegate void __geoMapControl_MapShowEventHandler();

    /// <summary>
    /// This is the outgoing event interface. It is IDispatch-only, so the control fires events
    /// through Invoke with DispIds 1, 2 and 3, which land on BoxDrawn, MapShow and MapEmpty in the
    /// sink.
    /// </summary>
    [TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDispatchable | TypeLibTypeFlags.FNonExtensible), ComImport, Guid("c69bdac9-0532-4c67-a84a-dd7fa0f7134f"), InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface __geoMapControl
    {
        [DispId(1), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void BoxDrawn();

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(2)]
        void MapShow();

        [DispId(3), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void MapEmpty();
    }
}
