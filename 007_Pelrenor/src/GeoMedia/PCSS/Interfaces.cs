/*
 * Declares managed views of three COM interfaces so .NET code can call a coordinate-system server,
 * with the runtime generating every call from the attributes and no C# bodies anywhere. GeogSpace
 * is dispatch-only and reached through IDispatch::Invoke by DispId. It exposes datum, ellipsoid
 * and radius settings as read-write pairs of a string form and a typed or double form, plus three
 * read-only string collections. IGMAltCoordSystemPath is dual: it reports whether a transformation
 * between two point types and space IDs is valid, and transforms one point or an array, with the
 * arguments passed in and copied back. IGMAltCoordSystemPaths is a dual collection of such paths
 * addressed by name.
 */
namespace Pelrenor.GeoMedia.PCSS {
    using System.Runtime.InteropServices;
    using System;
    using System.Reflection;
    using System.Runtime.CompilerServices;
    /// <summary>
    /// TypeLib Wrapper for interface Pelrenor.PelvoLio.PCSS.GeogSpace
    /// </summary>
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    [DefaultMember("GeodeticDatumStr")]
    [Guid("76416DE1-C82D-11CE-9653-08003601C1AF")]
    [TypeLibType((short)(4224))]
    [ComImport()]
    public interface GeogSpace {
        #region MethodInfo
        #region PropertyGeodeticDatumStr
        /// <summary>
        /// Get for PropertyGeodeticDatumStr.
        /// </summary>
        [DispId(0)]
        string GeodeticDatumStr {
            // DispId 0 is the dispatch default value, and DefaultMember names the same property,
            // so a late-bound client that reads the object without naming a member gets this
            // string. The BSTR the server returns is converted to a managed string by the
            // marshaler.
            [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [DispId(0)]
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
            // In makes the argument one-way: the string goes to the server as a BSTR and nothing
            // is copied back. Because GeogSpace is dispatch-only, calls are matched by DispId, so
            // each DispId here must agree with the server while declaration order does not matter.
            [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [DispId(0)]
            [param: In()]
            [param: MarshalAs(UnmanagedType.BStr)]
            set;
        }
        #endregion
        #region PropertyGeodeticDatumVal
        /// <summary>
        /// Get for PropertyGeodeticDatumVal.
        /// </summary>
        [DispId(1)]
        Pelrenor.GeoMedia.PCSS.CSGeodeticDatumConstants GeodeticDatumVal {
            // Typed counterpart of GeodeticDatumStr; unlike the string members it has no
            // MarshalAs, so its value uses the default marshaling for its type.
            [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [DispId(1)]
            get;
            // Shares DispId 1 with the getter; the runtime tells them apart by invoking this one
            // as a property put rather than a property get.
            [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [DispId(1)]
            [param: In()]
            set;
        }
        #endregion
        #region PropertyEllipsoidStr
        /// <summary>
        /// Get for PropertyEllipsoidStr.
        /// </summary>
        [DispId(2)]
        string EllipsoidStr {
            // Read side of the ellipsoid in string form; like every string member of GeogSpace,
            // the returned BSTR becomes a managed string.
            [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [DispId(2)]
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
            // Writes the ellipsoid by name as a BSTR; nothing on the managed side checks the name
            // before the call.
            [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [DispId(2)]
            [param: In()]
            [param: MarshalAs(UnmanagedType.BStr)]
            set;
        }
        #endregion
        #region PropertyEllipsoidVal
        /// <summary>
        /// Get for PropertyEllipsoidVal.
        /// </summary>
        [DispId(3)]
        Pelrenor.GeoMedia.PCSS.CSEllipsoidConstants EllipsoidVal {
            // Typed counterpart of EllipsoidStr, returned as a CSEllipsoidConstants value with
            // default marshaling.
            [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [DispId(3)]
            get;
            // Sets the ellipsoid by constant; shares DispId 3 with the getter and is dispatched as
            // a property put.
            [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [DispId(3)]
            [param: In()]
            set;
        }
        #endregion
        #region PropertyEquatorialRadStr
        /// <summary>
        /// Get for PropertyEquatorialRadStr.
        /// </summary>
        [DispId(4)]
        string EquatorialRadStr {
            // This accessor and its setter carry TypeLibFunc flags that most other GeogSpace
            // string members lack; those flags describe the member in the type library and do not
            // change how the call is marshaled.
            [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [TypeLibFunc((short)(64))]
            [DispId(4)]
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
            // String form of the equatorial radius, sent as a BSTR; the numeric form is
            // EquatorialRad under DispId 5.
            [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [TypeLibFunc((short)(64))]
            [DispId(4)]
            [param: In()]
            [param: MarshalAs(UnmanagedType.BStr)]
            set;
        }
        #endregion
        #region PropertyEquatorialRad
        /// <summary>
        /// Get for PropertyEquatorialRad.
        /// </summary>
        [DispId(5)]
        double EquatorialRad {
            // Equatorial radius as a double; no marshaling attribute is needed because a double
            // passes unchanged between managed and COM code.
            [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [DispId(5)]
            get;
            // Writes the radius as a double; as with every GeogSpace setter, In makes the argument
            // input-only.
            [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [DispId(5)]
            [param: In()]
            set;
        }
        #endregion
        #region PropertyPolarRadStr
        /// <summary>
        /// Get for PropertyPolarRadStr.
        /// </summary>
        [DispId(6)]
        string PolarRadStr {
            // Carries the same TypeLibFunc flags as EquatorialRadStr; it is the string form of
            // PolarRad, which has DispId 7.
            [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [TypeLibFunc((short)(64))]
            [DispId(6)]
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
            // Sends the polar radius as text in a BSTR under DispId 6.
            [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [TypeLibFunc((short)(64))]
            [DispId(6)]
            [param: In()]
            [param: MarshalAs(UnmanagedType.BStr)]
            set;
        }
        #endregion
        #region PropertyPolarRad
        /// <summary>
        /// Get for PropertyPolarRad.
        /// </summary>
        [DispId(7)]
        double PolarRad {
            // Polar radius as a double, the numeric partner of PolarRadStr.
            [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [DispId(7)]
            get;
            // Writes the polar radius; dispatched as a property put on DispId 7.
            [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [DispId(7)]
            [param: In()]
            set;
        }
        #endregion
        #region PropertyEccentricityStr
        /// <summary>
        /// Get for PropertyEccentricityStr.
        /// </summary>
        [DispId(8)]
        string EccentricityStr {
            // String form of the eccentricity; its numeric partner is EccentricityVal under DispId
            // 9.
            [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [DispId(8)]
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
            // Sends the eccentricity as a BSTR; no format is enforced on the managed side.
            [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [DispId(8)]
            [param: In()]
            [param: MarshalAs(UnmanagedType.BStr)]
            set;
        }
        #endregion
        #region PropertyEccentricityVal
        /// <summary>
        /// Get for PropertyEccentricityVal.
        /// </summary>
        [DispId(9)]
        double EccentricityVal {
            // Eccentricity as a double with default marshaling.
            [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [DispId(9)]
            get;
            // Writes the eccentricity as a double through a property put on DispId 9.
            [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [DispId(9)]
            [param: In()]
            set;
        }
        #endregion
        #region PropertyFlatteningStr
        /// <summary>
        /// Get for PropertyFlatteningStr.
        /// </summary>
        [DispId(10)]
        string FlatteningStr {
            // String form of the flattening, paired with FlatteningVal under DispId 11.
            [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [DispId(10)]
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
            // Sends the flattening as a BSTR under DispId 10.
            [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [DispId(10)]
            [param: In()]
            [param: MarshalAs(UnmanagedType.BStr)]
            set;
        }
        #endregion
        #region PropertyFlatteningVal
        /// <summary>
        /// Get for PropertyFlatteningVal.
        /// </summary>
        [DispId(11)]
        double FlatteningVal {
            // Flattening as a double; nothing in this interface ties it to FlatteningInverseVal.
            [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [DispId(11)]
            get;
            // Writes the flattening as a double through a property put on DispId 11.
            [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [DispId(11)]
            [param: In()]
            set;
        }
        #endregion
        #region PropertyFlatteningInverseStr
        /// <summary>
        /// Get for PropertyFlatteningInverseStr.
        /// </summary>
        [DispId(12)]
        string FlatteningInverseStr {
            // String form of the inverse flattening, paired with FlatteningInverseVal under DispId
            // 13.
            [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [DispId(12)]
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
            // Sends the inverse flattening as a BSTR under DispId 12.
            [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [DispId(12)]
            [param: In()]
            [param: MarshalAs(UnmanagedType.BStr)]
            set;
        }
        #endregion
        #region PropertyFlatteningInverseVal
        /// <summary>
        /// Get for PropertyFlatteningInverseVal.
        /// </summary>
        [DispId(13)]
        double FlatteningInverseVal {
            // Inverse flattening as a double with default marshaling.
            [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [DispId(13)]
            get;
            // Writes the inverse flattening as a double through a property put on DispId 13.
            [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [DispId(13)]
            [param: In()]
            set;
        }
        #endregion
        #region PropertyGeodeticDatumStrings
        /// <summary>
        /// Get for PropertyGeodeticDatumStrings.
        /// </summary>
        [DispId(14)]
        Pelrenor.GeoMedia.PCSS.GeodeticDatumStrings GeodeticDatumStrings {
            // Read-only because no setter is declared: callers can read the collection but cannot
            // replace it through this property. MarshalAs Interface means the server hands back an
            // interface pointer, which reaches managed code wrapped in a runtime callable wrapper.
            [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [DispId(14)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }
        #endregion
        #region PropertyEllipsoidStrings
        /// <summary>
        /// Get for PropertyEllipsoidStrings.
        /// </summary>
        [DispId(15)]
        Pelrenor.GeoMedia.PCSS.EllipsoidStrings EllipsoidStrings {
            // Read-only collection of ellipsoid strings, marshaled as an interface pointer in the
            // same way as GeodeticDatumStrings.
            [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [DispId(15)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }
        #endregion
        #region PropertyVerticalDatumStr
        /// <summary>
        /// Get for PropertyVerticalDatumStr.
        /// </summary>
        [DispId(16)]
        string VerticalDatumStr {
            // String form of the vertical datum, paired with VerticalDatumVal under DispId 17.
            [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [DispId(16)]
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
            // Sends the vertical datum name as a BSTR under DispId 16.
            [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [DispId(16)]
            [param: In()]
            [param: MarshalAs(UnmanagedType.BStr)]
            set;
        }
        #endregion
        #region PropertyVerticalDatumVal
        /// <summary>
        /// Get for PropertyVerticalDatumVal.
        /// </summary>
        [DispId(17)]
        Pelrenor.GeoMedia.PCSS.CSVerticalDatumConstants VerticalDatumVal {
            // Typed counterpart of VerticalDatumStr, returned as a CSVerticalDatumConstants value.
            [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [DispId(17)]
            get;
            // Sets the vertical datum by constant through a property put on DispId 17.
            [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [DispId(17)]
            [param: In()]
            set;
        }
        #endregion
        #region PropertyVerticalDatumStrings
        /// <summary>
        /// Get for PropertyVerticalDatumStrings.
        /// </summary>
        [DispId(18)]
        Pelrenor.GeoMedia.PCSS.DGMStringCollection VerticalDatumStrings {
            // Read-only like the other collection members, but typed as DGMStringCollection rather
            // than a dedicated strings interface.
            [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [DispId(18)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }
        #endregion
        #endregion
    }
    /// <summary>
    /// TypeLib Wrapper for interface Pelrenor.PelvoLio.PCSS.IGMAltCoordSystemPath
    /// </summary>
    [ComImport()]
    [Guid("7080A262-80F3-11CF-A183-08003601D502")]
    [TypeLibType((short)(272))]
    [InterfaceType(ComInterfaceType.InterfaceIsDual)]
    public interface IGMAltCoordSystemPath {
        #region MethodInfo
        #region PropertyLinks
        /// <summary>
        /// Get for PropertyLinks.
        /// </summary>
        [DispId(4)]
        Pelrenor.GeoMedia.PCSS.Links Links {
            // Dual interface members are called through the vtable in declaration order, not by
            // DispId. Links must therefore stay first even though its DispId is 4 and TransLinks
            // has 3, and reordering or inserting members would shift every later slot. Without
            // PreserveSig, a failing HRESULT from any member here is raised as an exception rather
            // than returned.
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }
        #endregion
        #region PropertyTransLinks
        /// <summary>
        /// Get for PropertyTransLinks.
        /// </summary>
        [DispId(3)]
        Pelrenor.GeoMedia.PCSS.TransLinks TransLinks {
            // Read-only interface-valued property in the second vtable slot; the returned object
            // is wrapped for managed use.
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }
        #endregion
        #region PropertyPersist
        /// <summary>
        /// Get for PropertyPersist.
        /// </summary>
        [DispId(5)]
        bool Persist {
            // A bool with no MarshalAs crosses a COM interface as a VARIANT_BOOL, which the
            // runtime converts to and from a managed bool.
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [TypeLibFunc((short)(64))]
            get;
            // Writes the flag; In makes it input-only, and the setter keeps its vtable slot
            // directly after the getter.
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [TypeLibFunc((short)(64))]
            [param: In()]
            set;
        }
        #endregion
        #region Method IsTransformationValid
        /// <summary>
        /// Method signature IsTransformationValid for interface Pelrenor.PelvoLio.PCSS.IGMAltCoordSystemPath
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void IsTransformationValid([In()] Pelrenor.GeoMedia.PCSS.CSPointConstants InputPointType, [In()] int InputSpaceID, [In()] Pelrenor.GeoMedia.PCSS.CSPointConstants OutputPointType, [In()] int OutputSpaceID, out bool IsValid);
        #endregion
        #region Method TransformPoints
        /// <summary>
        /// Method signature TransformPoints for interface Pelrenor.PelvoLio.PCSS.IGMAltCoordSystemPath
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void TransformPoints([In()] Pelrenor.GeoMedia.PCSS.CSPointConstants InputPointType, [In()] int InputSpaceID, [In()] Pelrenor.GeoMedia.PCSS.CSPointConstants OutputPointType, [In()] int OutputSpaceID, [In()] int Count, [In, Out()] ref System.Array Points);
        #endregion
        #region Method TransformPoint
        /// <summary>
        /// Method signature TransformPoint for interface Pelrenor.PelvoLio.PCSS.IGMAltCoordSystemPath
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void TransformPoint([In()] Pelrenor.GeoMedia.PCSS.CSPointConstants InputPointType, [In()] int InputSpaceID, [In()] Pelrenor.GeoMedia.PCSS.CSPointConstants OutputPointType, [In()] int OutputSpaceID, [In(), Out()] ref double X, [In(), Out()] ref double Y, [In(), Out()] ref double Z);
        #endregion
        #region Method RecomputeInternalPaths
        /// <summary>
        /// Method signature RecomputeInternalPaths for interface Pelrenor.PelvoLio.PCSS.IGMAltCoordSystemPath
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void RecomputeInternalPaths();
        #endregion
        #endregion
    }
    /// <summary>
    /// TypeLib Wrapper for interface Pelrenor.PelvoLio.PCSS.IGMAltCoordSystemPaths
    /// </summary>
    [ComImport()]
    [Guid("7080A260-80F3-11CF-A183-08003601D502")]
    [TypeLibType((short)(272))]
    [DefaultMember("Item")]
    [InterfaceType(ComInterfaceType.InterfaceIsDual)]
    public interface IGMAltCoordSystemPaths {
        #region MethodInfo
        #region PropertyCount
        /// <summary>
        /// Get for PropertyCount.
        /// </summary>
        [DispId(3)]
        int Count {
            // Count is the only property of IGMAltCoordSystemPaths and takes the first vtable
            // slot. Add, Item and Delete each address a path by its name string, not by an index.
            // GetEnumerator hands the same items to foreach through a custom marshaler that wraps
            // the server's IEnumVARIANT as an IEnumerator.
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
        }
        #endregion
        #region Method Add
        /// <summary>
        /// Method signature Add for interface Pelrenor.PelvoLio.PCSS.IGMAltCoordSystemPaths
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Add([In(), MarshalAs(UnmanagedType.BStr)] string Name);
        #endregion
        #region Method Item
        /// <summary>
        /// Method signature Item for interface Pelrenor.PelvoLio.PCSS.IGMAltCoordSystemPaths
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        Pelrenor.GeoMedia.PCSS.AltCoordSystemPath Item([In(), MarshalAs(UnmanagedType.BStr)] string Name);
        #endregion
        #region Method Delete
        /// <summary>
        /// Method signature Delete for interface Pelrenor.PelvoLio.PCSS.IGMAltCoordSystemPaths
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Delete([In(), MarshalAs(UnmanagedType.BStr)] string Name);
        #endregion
        #region Method GetEnumerator
        /// <summary>
        /// Method signature GetEnumerator for interface Pelrenor.PelvoLio.PCSS.IGMAltCoordSystemPaths
        /// </summary>
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, Custo" +
            "mMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3" +
            "a")]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [TypeLibFunc((short)(64))]
        System.Collections.IEnumerator GetEnumerator();
        #endregion
        #endregion
    }
}
