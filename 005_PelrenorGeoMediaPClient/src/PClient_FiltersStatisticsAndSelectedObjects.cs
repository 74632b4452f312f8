#pragma warning disable 1591

namespace Pelrenor.GeoMedia.PClient
{
    using System;
    using System.Reflection;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    
    
    /// <summary>
    /// SpatialFiltersClass
    /// </summary>
    [ComImport()]
    [Guid("7EAFFB71-35E3-11D0-A1C4-08003601D502")]
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    [ClassInterface(ClassInterfaceType.None)]
    [DefaultMember("Item")]
    public class SpatialFiltersClass : DGMSpatialFilters, SpatialFilters, System.Collections.IEnumerable
    {
        
        /// <summary>
        /// Name is marshaled as a BSTR, and the new filter comes back as a typed interface pointer
        /// rather than a bare IDispatch.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610743815)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden)]
        public virtual extern new SpatialFilter Add([In()] [MarshalAs(UnmanagedType.BStr)] string Name);
        
        /// <summary>
        /// index is sent as a VARIANT, so callers may pass whatever key types the server accepts,
        /// such as a number or a string.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743817)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden)]
        public virtual extern new void Delete([In()] [MarshalAs(UnmanagedType.Struct)] object index);
        
        /// <summary>
        /// DispId 0 is the dispatch default member, which matches DefaultMember("Item") on the
        /// class, so late-bound callers can index the collection directly.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(0)]
        public virtual extern new SpatialFilter Item([In()] [MarshalAs(UnmanagedType.Struct)] object index);
        
        /// <summary>
        /// Append takes an existing SpatialFilter, while Add takes only a name and returns the
        /// filter it creates.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743819)]
        public virtual extern void Append([In()] [MarshalAs(UnmanagedType.Interface)] SpatialFilter SpatialFilter);

        /// <summary>
        /// DispId -4 is the standard dispatch id for a collection enumerator. The custom marshaler
        /// wraps the returned COM enumerator as an IEnumerator, which lets foreach walk the
        /// collection.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(-4)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        public virtual extern global::System.Collections.IEnumerator GetEnumerator();
        
        /// <summary>
        /// Remove returns a SpatialFilter, while Delete returns nothing. Both take the same VARIANT
        /// index.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610743820)]
        public virtual extern SpatialFilter Remove([In()] [MarshalAs(UnmanagedType.Struct)] object index);
    }
    
    /// <summary>
    /// StatisticsServiceClass
    /// </summary>
    [ComImport()]
    [Guid("37DA93B1-8BFD-11CF-B970-08003601BCB7")]
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    [ClassInterface(ClassInterfaceType.None)]
    public class StatisticsServiceClass : _DGMStatisticsService, StatisticsService
    {
        
        /// <summary>
        /// psNumberOfRanges is In and Out: the caller's value is sent, and whatever the server
        /// writes back replaces the caller's variable. Read it after the call instead of assuming
        /// the requested count held. pvMin, pvMax and pvCount come back as VARIANTs.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743821)]
        public virtual extern void RangesByEqualCount([In()] [Out()] ref short psNumberOfRanges, [MarshalAs(UnmanagedType.Struct)] out object pvMin, [MarshalAs(UnmanagedType.Struct)] out object pvMax, [MarshalAs(UnmanagedType.Struct)] out object pvCount);
        
        /// <summary>
        /// Unlike the other two range methods, this one also sends explicit start and end values as
        /// VARIANTs ahead of its outputs.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743822)]
        public virtual extern void RangesByEqualRange([In()] [Out()] ref short psNumberOfRanges, [In()] [MarshalAs(UnmanagedType.Struct)] object vStartValue, [In()] [MarshalAs(UnmanagedType.Struct)] object vEndValue, [MarshalAs(UnmanagedType.Struct)] out object pvMin, [MarshalAs(UnmanagedType.Struct)] out object pvMax, [MarshalAs(UnmanagedType.Struct)] out object pvCount);

        /// <summary>
        /// This method has the same parameter shape as RangesByEqualCount, so both can be called
        /// the same way.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743823)]
        public virtual extern void RangesByStandardDeviation([In()] [Out()] ref short psNumberOfRanges, [MarshalAs(UnmanagedType.Struct)] out object pvMin, [MarshalAs(UnmanagedType.Struct)] out object pvMax, [MarshalAs(UnmanagedType.Struct)] out object pvCount);
    }
    
    /// <summary>
    /// TransformDirectionConstants
    /// </summary>
    [Guid("80420DD0-F536-11CF-A1AB-08003601D502")]
    public enum TransformDirectionConstants
    {
        
        /// <summary>
        /// gmtdToServer = 0.
        /// </summary>
        gmtdToServer = 0,
        
        /// <summary>
        /// gmtdFromServer = 1.
        /// </summary>
        gmtdFromServer = 1,
    }
    
    
    /// <summary>
    /// UDTService
    /// </summary>
    [ComImport()]
    [Guid("FD262CA1-E5B8-11CF-BBA9-080036B51902")]
    [TypeLibType(TypeLibTypeFlags.FDispatchable | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FHidden)]
    public interface UDTService
    {
        
        /// <summary>
        /// Each member takes its argument as IDispatch. Any object exposing dispatch can be passed,
        /// with no specific interface type checked on the managed side.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1)]
        void Copy([In()] [MarshalAs(UnmanagedType.IDispatch)] object pDataView);
        
        /// <summary>
        /// Cut takes the same single data-view argument as Copy and Paste.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(2)]
        void Cut([In()] [MarshalAs(UnmanagedType.IDispatch)] object pDataView);
        
        /// <summary>
        /// Paste takes the same single data-view argument as Copy and Cut.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(3)]
        void Paste([In()] [MarshalAs(UnmanagedType.IDispatch)] object pDataView);
        
        /// <summary>
        /// SnapShot takes a view argument named differently from the data-view parameter used by
        /// Copy, Cut and Paste.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(4)]
        void SnapShot([In()] [MarshalAs(UnmanagedType.IDispatch)] object pView);
        
        /// <summary>
        /// ScaleFactor is passed as a plain double, with no VARIANT wrapping.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(5)]
        void RenderBitmap([In()] [MarshalAs(UnmanagedType.IDispatch)] object pMapView, [In()] double ScaleFactor);
    }
    
    /// <summary>
    /// ZValueConstants
    /// </summary>
    [TypeLibType(TypeLibTypeFlags.FHidden)]
    [Guid("09713487-9D72-11D5-9283-0000E22B9EF0")]
    public enum ZValueConstants
    {
        
        /// <summary>
        /// gmgesIgnoreZ = 1.
        /// </summary>
        gmgesIgnoreZ = 1,
        
        /// <summary>
        /// gmgesCalculateDeltaZ = 2.
        /// </summary>
        gmgesCalculateDeltaZ = 2,
    }

    /// <summary>
    /// Selected-object collection. Members are reached by the DispIds below, which are not
    /// contiguous.
    /// </summary>
    [ComImport()]
    [Guid("45521CB0-8440-11D0-A742-08003601E049")]
    [TypeLibType(TypeLibTypeFlags.FDispatchable | TypeLibTypeFlags.FDual)]
    public interface _DDocSelectedObjects
    {
        /// <summary>
        /// Add and Remove take the object as IDispatch, so any dispatchable object can be passed.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1)]
        void Add([In()] [MarshalAs(UnmanagedType.IDispatch)] object pGMObject);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(2)]
        void Remove([In()] [MarshalAs(UnmanagedType.IDispatch)] object pGMObject);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(3)]
        void Clear();

        /// <summary>
        /// The index is a VARIANT and the result is returned as a bare IDispatch. Callers must cast
        /// the result to the type they expect.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(4)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        object Item([In()] [MarshalAs(UnmanagedType.Struct)] object index);

        /// <summary>
        /// Returns a managed bool marshaled from the server's result.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(9)]
        bool IsMember([In()] [MarshalAs(UnmanagedType.IDispatch)] object pGMObject);

        /// <summary>
        /// Takes a typed recordset interface, while Add takes a single object.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(15)]
        void AddRecordsetObject([In()] [MarshalAs(UnmanagedType.Interface)] Pelrenor.GeoMedia.PDBPipe.GRecordset pRecordset);
    }

    /// <summary>
    /// Event interface raised by the selected-object set. Its members carry no DispIds.
    /// </summary>
    [ComImport()]
    [Guid("5B0B2ACC-34B2-4B9F-B1DD-C0FC3567BD81")]
    [TypeLibType(TypeLibTypeFlags.FDispatchable | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FHidden)]
    public interface _DDocSelectedObjectsEvents
    {
        /// <summary>
        /// The delegates below mirror these three members one-to-one in name and signature.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        void AddObject([In()] [MarshalAs(UnmanagedType.IDispatch)] object pGMObject);

        [MethodImpl(MethodImplOptions.InternalCall)]
        void RemoveObject([In()] [MarshalAs(UnmanagedType.IDispatch)] object pGMObject);

        [MethodImpl(MethodImplOptions.InternalCall)]
        void ClearObjects();
    }

    /// <summary>
    /// Kept out of COM exposure. Its parameter marshaling matches the AddObject event member.
    /// </summary>
    [ComVisible(false)]
    public delegate void _DDocSelectedObjectsEvents_AddObjectEventHandler([In()] [MarshalAs(UnmanagedType.IDispatch)] object pGMObject);

    /// <summary>
    /// This handler takes no arguments, matching ClearObjects.
    /// </summary>
    [ComVisible(false)]
    public delegate void _DDocSelectedObjectsEvents_ClearObjectsEventHandler();

    /// <summary>
    /// Parameter marshaling matches the RemoveObject event member.
    /// </summary>
    [ComVisible(false)]
    public delegate void _DDocSelectedObjectsEvents_RemoveObjectEventHandler([In()] [MarshalAs(UnmanagedType.IDispatch)] object pGMObject);

    /// <summary>
    /// Dialog interface that exposes only Show, so any settings must reach it some other way.
    /// </summary>
    [ComImport()]
    [Guid("E921BA20-2E62-11D0-826F-080036FE2802")]
    [TypeLibType(TypeLibTypeFlags.FDispatchable | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FHidden)]
    public interface _DGMBrowseFolderDialog
    {
        /// <summary>
        /// Show takes no arguments and returns nothing.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743812)]
        void Show();
    }

    /// <summary>
    /// Digitize service. Most members address a geometry through a VARIANT Item argument, but
    /// GetGeometry uses an int index.
    /// </summary>
    [ComImport()]
    [Guid("DAF15B80-E3C5-11CF-ABFE-08003601B769")]
    [TypeLibType(TypeLibTypeFlags.FDispatchable | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FHidden)]
    public interface _DGMGeometryDigitizeService
    {
        /// <summary>
        /// Parameters marked Optional may be omitted from C#. Type.Missing is then passed, which
        /// reaches COM as a missing VARIANT. The int returned is whatever the server reports.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743811)]
        int AppendGeometry([In()] [MarshalAs(UnmanagedType.IDispatch)] object Geometry, [In()] [MarshalAs(UnmanagedType.IDispatch)] object geometryStyle, [In()] [MarshalAs(UnmanagedType.Struct)] [Optional()] object keyPointStyle, [In()] [MarshalAs(UnmanagedType.Struct)] [Optional()] object isEmpty);
        
        /// <summary>
        /// This is the only member that selects a geometry by a plain int, not a VARIANT.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743812)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        object GetGeometry([In()] int index);
        
        /// <summary>
        /// Item here is required, unlike the optional Item on the point methods.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743813)]
        void RemoveGeometry([In()] [MarshalAs(UnmanagedType.Struct)] object Item);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743814)]
        void RemoveAllGeometries();
        
        /// <summary>
        /// point is a typed interface from the PBasic namespace. When Item is omitted, the server
        /// decides which geometry is meant.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743815)]
        void DynamicPoint([In()] [MarshalAs(UnmanagedType.Interface)] Pelrenor.GeoMedia.PBasic.point point, [In()] [MarshalAs(UnmanagedType.Struct)] [Optional()] object Item);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743816)]
        void AppendPoint([In()] [MarshalAs(UnmanagedType.Interface)] Pelrenor.GeoMedia.PBasic.point point, [In()] [MarshalAs(UnmanagedType.Struct)] [Optional()] object Item);
        
        /// <summary>
        /// Item is optional here and in the following point and validity queries, so each can be
        /// called with no arguments.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743817)]
        void RemoveLastPoint([In()] [MarshalAs(UnmanagedType.Struct)] [Optional()] object Item);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743818)]
        void RemoveAllPoints([In()] [MarshalAs(UnmanagedType.Struct)] [Optional()] object Item);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743819)]
        bool IsGeometryValid([In()] [MarshalAs(UnmanagedType.Struct)] [Optional()] object Item);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743820)]
        bool IsGeometryComplete([In()] [MarshalAs(UnmanagedType.Struct)] [Optional()] object Item);
        
        /// <summary>
        /// The mode is a raw int. The same int form is what GetDigitizeMode returns.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743821)]
        void SetDigitizeMode([In()] [MarshalAs(UnmanagedType.Struct)] object Item, [In()] int Mode);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743822)]
        int GetDigitizeMode([In()] [MarshalAs(UnmanagedType.Struct)] object Item);
        
        /// <summary>
        /// AddMapView and RemoveMapView take the map view as IDispatch, under the parameter name
        /// newValue.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743823)]
        void AddMapView([In()] [MarshalAs(UnmanagedType.IDispatch)] object newValue);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743824)]
        void RemoveMapView([In()] [MarshalAs(UnmanagedType.IDispatch)] object newValue);
        
        /// <summary>
        /// Item is required here, while isEmpty is optional, as in AppendGeometry.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743825)]
        void ExtendGeometry([In()] [MarshalAs(UnmanagedType.Struct)] object Item, [In()] [MarshalAs(UnmanagedType.IDispatch)] object newGeometry, [In()] [MarshalAs(UnmanagedType.Struct)] [Optional()] object isEmpty);
        
        /// <summary>
        /// Item is required here, unlike RemoveLastPoint.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743826)]
        void RemoveLastGeometry([In()] [MarshalAs(UnmanagedType.Struct)] object Item);
    }
}
