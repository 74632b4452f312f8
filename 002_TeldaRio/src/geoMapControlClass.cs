/*
 * Declares a COM-imported map control whose methods have no managed bodies; each call is forwarded
 * through COM to the registered object created from the class Guid. Strings cross the boundary as
 * BSTRs, and extents, bounding boxes and attributes come back as strings. Layers are addressed by
 * a short index, which AddFeature assigns and the color, shape, attribute and removal calls reuse.
 */
namespace TeldaRio
{
    using System;
    using System.Diagnostics.CodeAnalysis;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    using System.Runtime.InteropServices.ComTypes;
    using System.Security.Permissions;

    /// <summary>
    /// ComSourceInterfaces takes a null-separated list of event interface names, so the trailing
    /// null characters terminate that list; ClassInterfaceType.None means callers reach members
    /// only through the implemented interfaces.
    /// </summary>
    [TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FControl), ComSourceInterfaces("TeldaRio.__geoMapControl\0\0"), Guid("4EF1198A-855F-4C37-9F61-39E612F16454")]
    [ComImport, ClassInterface(ClassInterfaceType.None)]
    public class geoMapControlClass : _geoMapControl, geoMapControl, __geoMapControl_Event
    {
        [DispId(0x6003000f)][return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string GetFullExtent();
        /// <summary>
        /// The three string arguments are in/out references defaulting to empty, so the COM side
        /// can write back values and the caller must pass assignable variables.
        /// </summary>
        [DispId(0x60030010)][return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string SelectFeature([In] short WarehouseServerType, [In, Out, Optional, DefaultParameterValue(""), MarshalAs(UnmanagedType.BStr)] ref string Warehouse, [In, Out, Optional, DefaultParameterValue(""), MarshalAs(UnmanagedType.BStr)] ref string Feature, [In, Out, Optional, DefaultParameterValue(""), MarshalAs(UnmanagedType.BStr)] ref string ConnectionInfo);
        /// <summary>
        /// The window handle is passed as a 32-bit int rather than an IntPtr.
        /// </summary>
        [DispId(0x60030013)]
        public virtual extern void Init([In] int hwnd);
        [DispId(0x60030015)][return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string GetLatLongExtent();
        /// <summary>
        /// Arguments run west, south, east, north, the same order the bounding box coordinates are
        /// given in here.
        /// </summary>
        [DispId(0x60030017)]
        public virtual extern void SetBoundingBox([In] double west, [In] double south, [In] double east, [In] double north);
        [DispId(0x60030018)][return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string GetBoundingBox();
        [DispId(0x6003001b)][return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string GetAttributes([In] short index);
        [DispId(0x6003001c)]
        public virtual extern void CreateSnapShot([MarshalAs(UnmanagedType.BStr), In] string filePath);
        [DispId(0x6003001d)]
        public virtual extern short getShapeType([In] short index);
        [DispId(0x6003001e)]
        public virtual extern int GetShapeCount([In] short index);
        [DispId(0x6003001f)]
        public virtual extern int GetFeatureColor([In] short index);
        [DispId(0x60030020)]
        public virtual extern void SetFeatureColor([In] short index, [In] int vNewValue);
        [DispId(0x60030024)]
        public virtual extern void UpdateMap();
        [DispId(0x60030026)]
        public virtual extern void RemoveFeature([In] short index);
        [DispId(0x60030028)]
        public virtual extern void EnableSearchBoundingCoordinates([In] bool state);
        /// <summary>
        /// Returns an interface pointer marshaled as a managed interface from another namespace
        /// rather than a string.
        /// </summary>
        [DispId(0x60030029)][return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern Pelrenor.GeoMedia.PView.Legend GetLegend();
        [DispId(0x6003002a)]
        public virtual extern void AddFeature([In] short index, [In] short ServerType, [In, MarshalAs(UnmanagedType.BStr)] string Warehouse, [In, MarshalAs(UnmanagedType.BStr)] string Feature, [In, MarshalAs(UnmanagedType.BStr)] string sConnectInfo);
        /// <summary>
        /// The index is passed by reference, so the call may change the caller's variable as well
        /// as returning availability.
        /// </summary>
        [DispId(0x6003002c)]
        public virtual extern bool ShapeCountAvailable([In, Out] ref short index);
        [DispId(0x6003002d)]
        public virtual extern bool AttributeAvailable([In, Out] ref short index);
        [DispId(0x60030031)]
        public virtual extern void SetGeographic([In] double resolution, [In, MarshalAs(UnmanagedType.BStr)] string angUnits, [In] double storageX, [In] double storageY);
        /// <summary>
        /// Datum, projection and zone are numeric codes interpreted only by the COM object.
        /// </summary>
        [DispId(0x60030032)]
        public virtual extern void SetProjection([In] short datum, [In] short projection, [In] short zone, [In] double resolution, [In, MarshalAs(UnmanagedType.BStr)] string angUnits, [In] double storageX, [In] double storageY);
        [DispId(0x60030034)][return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string getLayerExtent([In, Out] ref short index);
        /// <summary>
        /// The get and set accessors share one DispId, which makes them a single COM property;
        /// SpecialName marks them as accessors.
        /// </summary>
        [SpecialName, DispId(0x68030003)]
        public virtual extern bool get_SendErrorsToMap();
        /// <summary>
        /// The new value is passed by reference instead of by value.
        /// </summary>
        [SpecialName, DispId(0x68030003)]
        public virtual extern void set_SendErrorsToMap([In, Out] ref bool p0);
        [SpecialName, DispId(0x68030002)][return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_ErrorMessage();
        [SpecialName, DispId(0x68030002)]
        public virtual extern void set_ErrorMessage([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);
    }
}
