/*
 * Wraps a registered COM coordinate-system object for .NET. Every member is an extern stub whose
 * body the runtime supplies by forwarding the call to the COM object, so no coordinate logic runs
 * in managed code, and the class holds no fields of its own. The same operations are declared up
 * to four times: once as public virtual methods with dispatch ids, and once as explicit
 * implementations for each of IGMCoordSystem, IGMCoordSystem2 and IGMCoordSystem3. The explicit
 * sets grow from one interface to the next. Strings cross as BSTRs, object arguments as IDispatch
 * pointers or VARIANTs, and arrays as SAFEARRAYs.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace Pelrenor.GeoMedia.PCSS
{
    /// <summary>
    /// ComImport with a Guid means the runtime creates instances through COM activation of that
    /// class id rather than by running managed constructor code, so creation fails unless the COM
    /// server is registered. ClassInterfaceType.None stops the runtime from generating a class
    /// interface, so COM clients see only the listed interfaces. FCanCreate marks the coclass as
    /// creatable in the type library.
    /// </summary>
    [ComImport]
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    [Guid("F9796220-1876-11CE-9CB5-08003601C1AF")]
    [ClassInterface(ClassInterfaceType.None)]
    public class CoordSystemClass : DGMCoordSystem, CoordSystem, IGMCoordSystem3, IGMCoordSystem2, IGMCoordSystem
    {
        /// <summary>
        /// Public entry point with dispatch id 103, forwarded by the runtime to the COM object. It
        /// is the setter of a pair: GetHorizResByGroundDistVal reads back the same
        /// magnitude-and-unit value. The unit travels as a separate BSTR string rather than being
        /// folded into the number, so a caller must supply both parts together.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(103)]
        public virtual extern void SetHorizResByGroundDistVal([In] double MagnitudeVal, [In, MarshalAs(UnmanagedType.BStr)] string UnitStr);
        
        /// <summary>
        /// Both results come back through out parameters rather than a return value, because the
        /// signature is void. The unit string is marshalled from a BSTR that the interop layer
        /// converts to a managed string, so the caller does not free it.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(104)]
        public virtual extern void GetHorizResByGroundDistVal(out double MagnitudeVal, [MarshalAs(UnmanagedType.BStr)] out string UnitStr);
        
        /// <summary>
        /// Setter with dispatch id 105; the resolution is given as a magnitude plus a unit string,
        /// in the same shape as the ground-distance setter above it.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(105)]
        public virtual extern void SetHorizResByAngAlongGroundVal([In] double MagnitudeVal, [In, MarshalAs(UnmanagedType.BStr)] string UnitStr);
        
        /// <summary>
        /// Getter paired with SetHorizResByAngAlongGroundVal. Like the other getters in this group,
        /// it fills two out values and returns nothing.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(106)]
        public virtual extern void GetHorizResByAngAlongGroundVal(out double MagnitudeVal, [MarshalAs(UnmanagedType.BStr)] out string UnitStr);
        
        /// <summary>
        /// Dispatch id 107; sets a horizontal resolution given as a magnitude and unit string. Its
        /// pair, GetHorizResByPaperDistVal at dispatch id 108, reads the value back in the same
        /// two-part form.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(107)]
        public virtual extern void SetHorizResByPaperDistVal([In] double MagnitudeVal, [In, MarshalAs(UnmanagedType.BStr)] string UnitStr);
        
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(108)]
        public virtual extern void GetHorizResByPaperDistVal(out double MagnitudeVal, [MarshalAs(UnmanagedType.BStr)] out string UnitStr);
        
        /// <summary>
        /// First of the two vertical-resolution pairs (ids 109 to 112). They take the same
        /// double-plus-BSTR shape as the horizontal ones.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(109)]
        public virtual extern void SetVertResByHeightVal([In] double MagnitudeVal, [In, MarshalAs(UnmanagedType.BStr)] string UnitStr);
        
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(110)]
        public virtual extern void GetVertResByHeightVal(out double MagnitudeVal, [MarshalAs(UnmanagedType.BStr)] out string UnitStr);
        
        /// <summary>
        /// Dispatch id 111; the second vertical setter. Its getter follows at id 112 and returns
        /// magnitude and unit through out parameters.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(111)]
        public virtual extern void SetVertResByPaperHeightVal([In] double MagnitudeVal, [In, MarshalAs(UnmanagedType.BStr)] string UnitStr);
        
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(112)]
        public virtual extern void GetVertResByPaperHeightVal(out double MagnitudeVal, [MarshalAs(UnmanagedType.BStr)] out string UnitStr);
        
        /// <summary>
        /// Start of the data-center setters and getters (ids 113 to 120). Each point form has its
        /// own pair, and the argument count differs by form: two doubles here, three for the
        /// geocentric form. A caller must use the pair that matches the coordinates it holds.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(113)]
        public virtual extern void SetApproxHorizDataCenterAsGeogPntVal([In] double Longitude, [In] double Latitude);
        
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(114)]
        public virtual extern void GetApproxHorizDataCenterAsGeogPntVal(out double Longitude, out double Latitude);
        
        /// <summary>
        /// Takes the center as a projection-space X and Y. It is paired with
        /// GetApproxHorizDataCenterAsProjPntVal at dispatch id 116.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(115)]
        public virtual extern void SetApproxHorizDataCenterAsProjPntVal([In] double ProjectionX, [In] double ProjectionY);
        
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(116)]
        public virtual extern void GetApproxHorizDataCenterAsProjPntVal(out double ProjectionX, out double ProjectionY);
        
        /// <summary>
        /// The only data-center setter with three coordinates. The matching getter at dispatch id
        /// 118 returns X, Y and Z through three out parameters.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(117)]
        public virtual extern void SetApproxHorizDataCenterAsGeocPntVal([In] double GeocentricX, [In] double GeocentricY, [In] double GeocentricZ);
        
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(118)]
        public virtual extern void GetApproxHorizDataCenterAsGeocPntVal(out double GeocentricX, out double GeocentricY, out double GeocentricZ);
        
        /// <summary>
        /// Paper-space form of the data-center setter, dispatch id 119. It takes two doubles, as do
        /// the geographic and projection forms.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(119)]
        public virtual extern void SetApproxHorizDataCenterAsPaperPntVal([In] double PaperX, [In] double PaperY);
        
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(120)]
        public virtual extern void GetApproxHorizDataCenterAsPaperPntVal(out double PaperX, out double PaperY);
        
        /// <summary>
        /// Dispatch id 100. Count is passed separately from the array, so the COM side works from
        /// Count rather than from the array's length. Points is a by-ref SAFEARRAY, so the
        /// transformed values, or a replacement array, come back through the same variable. The two
        /// point-type constants and space ids select the source and target coordinate spaces.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(100)]
        public virtual extern void TransformPoints([In] CSPointConstants InputPointType, [In] int InputSpaceID, [In] CSPointConstants OutputPointType, [In] int OutputSpaceID, [In] int Count, [In, Out] ref Array Points);
        
        /// <summary>
        /// Single-point form of TransformPoints. X, Y and Z are in/out, so the input coordinates
        /// are overwritten in place with the result. A caller that still needs the originals must
        /// copy them before the call.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(101)]
        public virtual extern void TransformPoint([In] CSPointConstants InputPointType, [In] int InputSpaceID, [In] CSPointConstants OutputPointType, [In] int OutputSpaceID, [In, Out] ref double X, [In, Out] ref double Y, [In, Out] ref double Z);

        /// <summary>
        /// FHidden hides this method from type-library browsers and object viewers, but it stays
        /// callable from code. It takes a file name as a BSTR and has dispatch id 102.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden)]
        [DispId(102)]
        public virtual extern void LoadUsingPrimaryFromMGEfile([In, MarshalAs(UnmanagedType.BStr)] string MGEfileName);
        
        /// <summary>
        /// The row array is passed in only. The COM side can read it but cannot hand back a
        /// different array, unlike FormatGCoordSystemTableRow below, which passes its array by ref.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(121)]
        public virtual extern void LoadFromGCoordSystemTableRowFormat([In] Array RowFormat);
        
        /// <summary>
        /// Because RowFormat is by ref and in/out, the COM side may fill the array or replace it
        /// outright. After the call, the caller should read the variable again rather than keep an
        /// earlier reference to the array.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(122)]
        public virtual extern void FormatGCoordSystemTableRow([In, Out] ref Array RowFormat);
        
        /// <summary>
        /// The other coordinate system crosses as an IDispatch pointer, so any COM object exposing
        /// IDispatch can be passed. The comparison result returns through the out bool, marshalled
        /// as a COM boolean, and not as a return value.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(123)]
        public virtual extern void IsEssentiallyIdentical([In, MarshalAs(UnmanagedType.IDispatch)] object CoordSystem, out bool IsEssentiallyIdentical);
        
        /// <summary>
        /// The copy is returned as an untyped IDispatch object. To use its members, cast it to one
        /// of the coordinate-system interfaces.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(124)]
        public virtual extern void Clone([MarshalAs(UnmanagedType.IDispatch)] out object CoordSystemClone);
        
        /// <summary>
        /// The destination crosses as IDispatch and is written by the COM side. No new object is
        /// returned, in contrast to Clone.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(125)]
        public virtual extern void CopyTo([In, MarshalAs(UnmanagedType.IDispatch)] object CoordSystemDest);
        
        /// <summary>
        /// Takes a geographic position with height and returns one double through an out parameter,
        /// dispatch id 126.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(126)]
        public virtual extern void GetStorageMeridianConvergence([In] double Longitude, [In] double Latitude, [In] double Height, out double StorageMeridianConvergence);
        
        /// <summary>
        /// Takes the same four selectors as TransformPoint and TransformPoints but performs no
        /// transformation, reporting a yes/no answer through IsValid. A caller can use it to test a
        /// source and target combination before transforming.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(127)]
        public virtual extern void IsTransformationValid([In] CSPointConstants InputPointType, [In] int InputSpaceID, [In] CSPointConstants OutputPointType, [In] int OutputSpaceID, out bool IsValid);

        /// <summary>
        /// Takes no arguments and returns nothing. Any effect is on the COM object's own state,
        /// which the GUID property exposes for reading.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(128)]
        public virtual extern void ChangeGUID();
        
        /// <summary>
        /// File name crosses as a BSTR. SaveToFile at id 129 and LoadFromFile at id 130 take
        /// identical signatures.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(129)]
        public virtual extern void SaveToFile([In, MarshalAs(UnmanagedType.BStr)] string FileName);
        
        /// <summary>
        /// Loads the object's state from the named file through the COM side. No value is returned,
        /// so success is not reported through the signature.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(130)]
        public virtual extern void LoadFromFile([In, MarshalAs(UnmanagedType.BStr)] string FileName);
        
        /// <summary>
        /// Dispatch id 131. Same shape as IsEssentiallyIdentical: an IDispatch argument and an out
        /// bool. The two are separate COM methods, so one result cannot be derived from the other
        /// on the managed side.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(131)]
        public virtual extern void IsExactlyIdentical([In, MarshalAs(UnmanagedType.IDispatch)] object CoordSystem, out bool IsExactlyIdentical);
        
        /// <summary>
        /// Highest dispatch id here (132). Among the explicit interface sets, only IGMCoordSystem3
        /// declares a matching member for it.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(132)]
        public virtual extern void LoadFromMGEFileSecondaryCoordSystem([In, MarshalAs(UnmanagedType.BStr)] string FileName);

        /// <summary>
        /// The properties from here on are declared only as explicit interface members, so they are
        /// reached through an IGMCoordSystem3 reference (or the older interfaces), not through a
        /// CoordSystemClass variable. This one has only a getter and returns a COM interface
        /// pointer wrapped by the runtime.
        /// </summary>
        extern RefSpaceMgr IGMCoordSystem3.RefSpaceMgr
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }

        /// <summary>
        /// A get/set property typed by the CSBaseStorageConstants enumeration. Each access is a
        /// separate round trip to the COM object, so reading it twice costs two calls.
        /// </summary>
        extern CSBaseStorageConstants IGMCoordSystem3.BaseStorageType
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [param: In]
            set;
        }

        /// <summary>
        /// Both accessors are marked FHidden, which only hides them from type-library browsing.
        /// They remain reachable through an IGMCoordSystem3 reference.
        /// </summary>
        extern CSHeightStorageConstants IGMCoordSystem3.HeightStorageType
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [TypeLibFunc(TypeLibFuncFlags.FHidden)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [TypeLibFunc(TypeLibFuncFlags.FHidden)]
            [param: In]
            set;
        }

        /// <summary>
        /// Get/set enumeration property. As with every accessor here, its value is held by the COM
        /// object, not in a managed field.
        /// </summary>
        extern CSLongitudeNormalizationConstants IGMCoordSystem3.LonNormStorageOpt
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [param: In]
            set;
        }

        /// <summary>
        /// Unlike the horizontal data center, which is set through paired methods, the vertical
        /// value is a single double property with both accessors.
        /// </summary>
        extern double IGMCoordSystem3.ApproxVertDataCenterAsHeightVal
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [param: In]
            set;
        }

        /// <summary>
        /// Read-only. StorageToPaperScale below is read-only too, so neither scale can be assigned
        /// through these interfaces.
        /// </summary>
        extern double IGMCoordSystem3.StorageToProjectionScale
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
        }

        extern double IGMCoordSystem3.StorageToPaperScale
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
        }

        /// <summary>
        /// The matrix crosses as a SAFEARRAY in both directions. A caller reads the whole array and
        /// assigns a whole array, with no element-wise access through the property.
        /// </summary>
        extern Array IGMCoordSystem3.StorageToCompMatrix
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [param: In]
            set;
        }

        /// <summary>
        /// Typed as object and marshalled as a VARIANT (UnmanagedType.Struct), so the getter
        /// returns whatever the VARIANT held, boxed. The caller must cast it to the expected type.
        /// </summary>
        extern object IGMCoordSystem3.GUID
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [return: MarshalAs(UnmanagedType.Struct)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [param: In]
            [param: MarshalAs(UnmanagedType.Struct)]
            set;
        }

        /// <summary>
        /// Integer get/set property that sits next to GUID in each interface set.
        /// </summary>
        extern int IGMCoordSystem3.GUIDType
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [param: In]
            set;
        }

        /// <summary>
        /// From here on, the explicit IGMCoordSystem3 methods repeat the public methods above.
        /// Unlike the public ones they carry no PreserveSig flag, so the runtime turns a failing
        /// HRESULT from the COM method into a managed exception. The same operation can therefore
        /// report failure differently depending on whether it is called through the class or
        /// through the interface.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        extern void IGMCoordSystem3.SetHorizResByGroundDistVal([In] double MagnitudeVal, [In, MarshalAs(UnmanagedType.BStr)] string UnitStr);
        
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        extern void IGMCoordSystem3.GetHorizResByGroundDistVal(out double MagnitudeVal, [MarshalAs(UnmanagedType.BStr)] out string UnitStr);
        
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        extern void IGMCoordSystem3.SetHorizResByAngAlongGroundVal([In] double MagnitudeVal, [In, MarshalAs(UnmanagedType.BStr)] string UnitStr);
        
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        extern void IGMCoordSystem3.GetHorizResByAngAlongGroundVal(out double MagnitudeVal, [MarshalAs(UnmanagedType.BStr)] out string UnitStr);
        
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        extern void IGMCoordSystem3.SetHorizResByPaperDistVal([In] double MagnitudeVal, [In, MarshalAs(UnmanagedType.BStr)] string UnitStr);
        
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        extern void IGMCoordSystem3.GetHorizResByPaperDistVal(out double MagnitudeVal, [MarshalAs(UnmanagedType.BStr)] out string UnitStr);
        
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        extern void IGMCoordSystem3.SetVertResByHeightVal([In] double MagnitudeVal, [In, MarshalAs(UnmanagedType.BStr)] string UnitStr);
        
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        extern void IGMCoordSystem3.GetVertResByHeightVal(out double MagnitudeVal, [MarshalAs(UnmanagedType.BStr)] out string UnitStr);
        
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        extern void IGMCoordSystem3.SetVertResByPaperHeightVal([In] double MagnitudeVal, [In, MarshalAs(UnmanagedType.BStr)] string UnitStr);
        
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        extern void IGMCoordSystem3.GetVertResByPaperHeightVal(out double MagnitudeVal, [MarshalAs(UnmanagedType.BStr)] out string UnitStr);
        
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        extern void IGMCoordSystem3.SetApproxHorizDataCenterAsGeogPntVal([In] double Longitude, [In] double Latitude);
        
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        extern void IGMCoordSystem3.GetApproxHorizDataCenterAsGeogPntVal(out double Longitude, out double Latitude);
        
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        extern void IGMCoordSystem3.SetApproxHorizDataCenterAsProjPntVal([In] double ProjectionX, [In] double ProjectionY);
        
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        extern void IGMCoordSystem3.GetApproxHorizDataCenterAsProjPntVal(out double ProjectionX, out double ProjectionY);
        
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        extern void IGMCoordSystem3.SetApproxHorizDataCenterAsGeocPntVal([In] double GeocentricX, [In] double GeocentricY, [In] double GeocentricZ);
        
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        extern void IGMCoordSystem3.GetApproxHorizDataCenterAsGeocPntVal(out double GeocentricX, out double GeocentricY, out double GeocentricZ);
        
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        extern void IGMCoordSystem3.SetApproxHorizDataCenterAsPaperPntVal([In] double PaperX, [In] double PaperY);
        
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        extern void IGMCoordSystem3.GetApproxHorizDataCenterAsPaperPntVal(out double PaperX, out double PaperY);
        
        /// <summary>
        /// Interface-typed callers reach this explicit member. Code holding a CoordSystemClass
        /// reference calls the public virtual TransformPoints instead, and both routes are
        /// forwarded to the COM object.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        extern void IGMCoordSystem3.TransformPoints([In] CSPointConstants InputPointType, [In] int InputSpaceID, [In] CSPointConstants OutputPointType, [In] int OutputSpaceID, [In] int Count, [In, Out] ref Array Points);
        
        /// <summary>
        /// As with the public form, X, Y and Z are overwritten in place. Pass copies if the input
        /// point must be kept.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        extern void IGMCoordSystem3.TransformPoint([In] CSPointConstants InputPointType, [In] int InputSpaceID, [In] CSPointConstants OutputPointType, [In] int OutputSpaceID, [In, Out] ref double X, [In, Out] ref double Y, [In, Out] ref double Z);
        
        /// <summary>
        /// Keeps the FHidden flag of the public method, so the member stays out of type-library
        /// browsing under this interface too.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden)]
        extern void IGMCoordSystem3.LoadUsingPrimaryFromMGEfile([In, MarshalAs(UnmanagedType.BStr)] string MGEfileName);
        
        /// <summary>
        /// In-only array, matching the public declaration. The by-ref counterpart is
        /// FormatGCoordSystemTableRow.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        extern void IGMCoordSystem3.LoadFromGCoordSystemTableRowFormat([In] Array RowFormat);
        
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        extern void IGMCoordSystem3.FormatGCoordSystemTableRow([In, Out] ref Array RowFormat);
        
        /// <summary>
        /// IsEssentiallyIdentical and IsExactlyIdentical both appear in this set. In the
        /// IGMCoordSystem set below, only the essential form is declared.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        extern void IGMCoordSystem3.IsEssentiallyIdentical([In, MarshalAs(UnmanagedType.IDispatch)] object CoordSystem, out bool IsEssentiallyIdentical);
        
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        extern void IGMCoordSystem3.Clone([MarshalAs(UnmanagedType.IDispatch)] out object CoordSystemClone);
        
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        extern void IGMCoordSystem3.CopyTo([In, MarshalAs(UnmanagedType.IDispatch)] object CoordSystemDest);
        
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        extern void IGMCoordSystem3.GetStorageMeridianConvergence([In] double Longitude, [In] double Latitude, [In] double Height, out double StorageMeridianConvergence);
        
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        extern void IGMCoordSystem3.IsTransformationValid([In] CSPointConstants InputPointType, [In] int InputSpaceID, [In] CSPointConstants OutputPointType, [In] int OutputSpaceID, out bool IsValid);

        /// <summary>
        /// No-argument call declared in all three interface sets and on the public surface.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        extern void IGMCoordSystem3.ChangeGUID();
        
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        extern void IGMCoordSystem3.SaveToFile([In, MarshalAs(UnmanagedType.BStr)] string FileName);
        
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        extern void IGMCoordSystem3.LoadFromFile([In, MarshalAs(UnmanagedType.BStr)] string FileName);

        /// <summary>
        /// Name and Description appear in the IGMCoordSystem3 and IGMCoordSystem2 sets but not in
        /// IGMCoordSystem, so they cannot be read through an IGMCoordSystem reference. Both cross
        /// as BSTRs in each direction.
        /// </summary>
        extern string IGMCoordSystem3.Name
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [param: In]
            [param: MarshalAs(UnmanagedType.BStr)]
            set;
        }

        /// <summary>
        /// Same BSTR string property shape as Name, with a getter and a setter.
        /// </summary>
        extern string IGMCoordSystem3.Description
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [param: In]
            [param: MarshalAs(UnmanagedType.BStr)]
            set;
        }

        /// <summary>
        /// Declared for IGMCoordSystem3 and IGMCoordSystem2 only. Code limited to IGMCoordSystem
        /// has just IsEssentiallyIdentical.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        extern void IGMCoordSystem3.IsExactlyIdentical([In, MarshalAs(UnmanagedType.IDispatch)] object CoordSystem, out bool IsExactlyIdentical);
        
        /// <summary>
        /// Present only in the IGMCoordSystem3 set. Through an IGMCoordSystem2 or IGMCoordSystem
        /// reference, this load is reachable only via the public method on the class.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        extern void IGMCoordSystem3.LoadFromMGEFileSecondaryCoordSystem([In, MarshalAs(UnmanagedType.BStr)] string FileName);

        /// <summary>
        /// Start of the IGMCoordSystem2 set, which repeats the IGMCoordSystem3 members except
        /// LoadFromMGEFileSecondaryCoordSystem. Each is a separate explicit implementation, so
        /// changing a signature in one set leaves the others unchanged.
        /// </summary>
        extern RefSpaceMgr IGMCoordSystem2.RefSpaceMgr
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }

        extern CSBaseStorageConstants IGMCoordSystem2.BaseStorageType
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [param: In]
            set;
        }

        /// <summary>
        /// Hidden accessors, as in the IGMCoordSystem3 set; FHidden affects browsing only.
        /// </summary>
        extern CSHeightStorageConstants IGMCoordSystem2.HeightStorageType
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [TypeLibFunc(TypeLibFuncFlags.FHidden)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [TypeLibFunc(TypeLibFuncFlags.FHidden)]
            [param: In]
            set;
        }

        extern CSLongitudeNormalizationConstants IGMCoordSystem2.LonNormStorageOpt
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [param: In]
            set;
        }

        extern double IGMCoordSystem2.ApproxVertDataCenterAsHeightVal
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [param: In]
            set;
        }

        /// <summary>
        /// Read-only through IGMCoordSystem2 as well.
        /// </summary>
        extern double IGMCoordSystem2.StorageToProjectionScale
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
        }

        extern double IGMCoordSystem2.StorageToPaperScale
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
        }

        /// <summary>
        /// Whole-array SAFEARRAY property; assigning replaces the matrix as a unit.
        /// </summary>
        extern Array IGMCoordSystem2.StorageToCompMatrix
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [param: In]
            set;
        }

        /// <summary>
        /// VARIANT-marshalled object. The caller casts the boxed result it receives.
        /// </summary>
        extern object IGMCoordSystem2.GUID
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [return: MarshalAs(UnmanagedType.Struct)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [param: In]
            [param: MarshalAs(UnmanagedType.Struct)]
            set;
        }

        extern int IGMCoordSystem2.GUIDType
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [param: In]
            set;
        }

        /// <summary>
        /// IGMCoordSystem2 methods mirror the public ones without PreserveSig, so failures surface
        /// as exceptions through this interface.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        extern void IGMCoordSystem2.SetHorizResByGroundDistVal([In] double MagnitudeVal, [In, MarshalAs(UnmanagedType.BStr)] string UnitStr);
        
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        extern void IGMCoordSystem2.GetHorizResByGroundDistVal(out double MagnitudeVal, [MarshalAs(UnmanagedType.BStr)] out string UnitStr);
        
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        extern void IGMCoordSystem2.SetHorizResByAngAlongGroundVal([In] double MagnitudeVal, [In, MarshalAs(UnmanagedType.BStr)] string UnitStr);
        
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        extern void IGMCoordSystem2.GetHorizResByAngAlongGroundVal(out double MagnitudeVal, [MarshalAs(UnmanagedType.BStr)] out string UnitStr);
        
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        extern void IGMCoordSystem2.SetHorizResByPaperDistVal([In] double MagnitudeVal, [In, MarshalAs(UnmanagedType.BStr)] string UnitStr);
        
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        extern void IGMCoordSystem2.GetHorizResByPaperDistVal(out double MagnitudeVal, [MarshalAs(UnmanagedType.BStr)] out string UnitStr);
        
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        extern void IGMCoordSystem2.SetVertResByHeightVal([In] double MagnitudeVal, [In, MarshalAs(UnmanagedType.BStr)] string UnitStr);
        
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        extern void IGMCoordSystem2.GetVertResByHeightVal(out double MagnitudeVal, [MarshalAs(UnmanagedType.BStr)] out string UnitStr);
        
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        extern void IGMCoordSystem2.SetVertResByPaperHeightVal([In] double MagnitudeVal, [In, MarshalAs(UnmanagedType.BStr)] string UnitStr);
        
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        extern void IGMCoordSystem2.GetVertResByPaperHeightVal(out double MagnitudeVal, [MarshalAs(UnmanagedType.BStr)] out string UnitStr);
        
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        extern void IGMCoordSystem2.SetApproxHorizDataCenterAsGeogPntVal([In] double Longitude, [In] double Latitude);
        
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        extern void IGMCoordSystem2.GetApproxHorizDataCenterAsGeogPntVal(out double Longitude, out double Latitude);
        
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        extern void IGMCoordSystem2.SetApproxHorizDataCenterAsProjPntVal([In] double ProjectionX, [In] double ProjectionY);
        
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        extern void IGMCoordSystem2.GetApproxHorizDataCenterAsProjPntVal(out double ProjectionX, out double ProjectionY);
        
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        extern void IGMCoordSystem2.SetApproxHorizDataCenterAsGeocPntVal([In] double GeocentricX, [In] double GeocentricY, [In] double GeocentricZ);
        
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        extern void IGMCoordSystem2.GetApproxHorizDataCenterAsGeocPntVal(out double GeocentricX, out double GeocentricY, out double GeocentricZ);
        
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        extern void IGMCoordSystem2.SetApproxHorizDataCenterAsPaperPntVal([In] double PaperX, [In] double PaperY);
        
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        extern void IGMCoordSystem2.GetApproxHorizDataCenterAsPaperPntVal(out double PaperX, out double PaperY);
        
        /// <summary>
        /// Count and the by-ref Points SAFEARRAY behave as in the public TransformPoints.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        extern void IGMCoordSystem2.TransformPoints([In] CSPointConstants InputPointType, [In] int InputSpaceID, [In] CSPointConstants OutputPointType, [In] int OutputSpaceID, [In] int Count, [In, Out] ref Array Points);
        
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        extern void IGMCoordSystem2.TransformPoint([In] CSPointConstants InputPointType, [In] int InputSpaceID, [In] CSPointConstants OutputPointType, [In] int OutputSpaceID, [In, Out] ref double X, [In, Out] ref double Y, [In, Out] ref double Z);
        
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden)]
        extern void IGMCoordSystem2.LoadUsingPrimaryFromMGEfile([In, MarshalAs(UnmanagedType.BStr)] string MGEfileName);
        
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        extern void IGMCoordSystem2.LoadFromGCoordSystemTableRowFormat([In] Array RowFormat);
        
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        extern void IGMCoordSystem2.FormatGCoordSystemTableRow([In, Out] ref Array RowFormat);
        
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        extern void IGMCoordSystem2.IsEssentiallyIdentical([In, MarshalAs(UnmanagedType.IDispatch)] object CoordSystem, out bool IsEssentiallyIdentical);
        
        /// <summary>
        /// Returns the copy as an IDispatch-backed object, the same as the other Clone
        /// declarations.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        extern void IGMCoordSystem2.Clone([MarshalAs(UnmanagedType.IDispatch)] out object CoordSystemClone);
        
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        extern void IGMCoordSystem2.CopyTo([In, MarshalAs(UnmanagedType.IDispatch)] object CoordSystemDest);
        
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        extern void IGMCoordSystem2.GetStorageMeridianConvergence([In] double Longitude, [In] double Latitude, [In] double Height, out double StorageMeridianConvergence);
        
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        extern void IGMCoordSystem2.IsTransformationValid([In] CSPointConstants InputPointType, [In] int InputSpaceID, [In] CSPointConstants OutputPointType, [In] int OutputSpaceID, out bool IsValid);

        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        extern void IGMCoordSystem2.ChangeGUID();
        
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        extern void IGMCoordSystem2.SaveToFile([In, MarshalAs(UnmanagedType.BStr)] string FileName);
        
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        extern void IGMCoordSystem2.LoadFromFile([In, MarshalAs(UnmanagedType.BStr)] string FileName);

        /// <summary>
        /// Name is part of IGMCoordSystem2 but not IGMCoordSystem, so code that needs it must hold
        /// at least an IGMCoordSystem2 reference.
        /// </summary>
        extern string IGMCoordSystem2.Name
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [param: In]
            [param: MarshalAs(UnmanagedType.BStr)]
            set;
        }

        extern string IGMCoordSystem2.Description
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [param: In]
            [param: MarshalAs(UnmanagedType.BStr)]
            set;
        }

        /// <summary>
        /// Last member of the IGMCoordSystem2 set. LoadFromMGEFileSecondaryCoordSystem has no entry
        /// here.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        extern void IGMCoordSystem2.IsExactlyIdentical([In, MarshalAs(UnmanagedType.IDispatch)] object CoordSystem, out bool IsExactlyIdentical);

        /// <summary>
        /// Start of the IGMCoordSystem set, the smallest of the three: it has no Name, Description,
        /// IsExactlyIdentical or LoadFromMGEFileSecondaryCoordSystem. Its read-only RefSpaceMgr
        /// returns a runtime-wrapped COM interface.
        /// </summary>
        extern RefSpaceMgr IGMCoordSystem.RefSpaceMgr
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }

        extern CSBaseStorageConstants IGMCoordSystem.BaseStorageType
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [param: In]
            set;
        }

        /// <summary>
        /// The FHidden accessors are kept in this set as well; they stay callable.
        /// </summary>
        extern CSHeightStorageConstants IGMCoordSystem.HeightStorageType
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [TypeLibFunc(TypeLibFuncFlags.FHidden)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [TypeLibFunc(TypeLibFuncFlags.FHidden)]
            [param: In]
            set;
        }

        extern CSLongitudeNormalizationConstants IGMCoordSystem.LonNormStorageOpt
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [param: In]
            set;
        }

        extern double IGMCoordSystem.ApproxVertDataCenterAsHeightVal
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [param: In]
            set;
        }

        /// <summary>
        /// Read-only scale, as in the other two sets.
        /// </summary>
        extern double IGMCoordSystem.StorageToProjectionScale
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
        }

        extern double IGMCoordSystem.StorageToPaperScale
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
        }

        /// <summary>
        /// SAFEARRAY get/set property, assigned and read as a whole.
        /// </summary>
        extern Array IGMCoordSystem.StorageToCompMatrix
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [param: In]
            set;
        }

        /// <summary>
        /// GUID is marshalled as a VARIANT here too, so the value arrives boxed in an object.
        /// </summary>
        extern object IGMCoordSystem.GUID
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [return: MarshalAs(UnmanagedType.Struct)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [param: In]
            [param: MarshalAs(UnmanagedType.Struct)]
            set;
        }

        extern int IGMCoordSystem.GUIDType
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [param: In]
            set;
        }

        /// <summary>
        /// The IGMCoordSystem methods follow the same magnitude-and-unit pairing and
        /// exception-on-failure marshalling as the IGMCoordSystem2 and IGMCoordSystem3 sets.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        extern void IGMCoordSystem.SetHorizResByGroundDistVal([In] double MagnitudeVal, [In, MarshalAs(UnmanagedType.BStr)] string UnitStr);
        
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        extern void IGMCoordSystem.GetHorizResByGroundDistVal(out double MagnitudeVal, [MarshalAs(UnmanagedType.BStr)] out string UnitStr);
        
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        extern void IGMCoordSystem.SetHorizResByAngAlongGroundVal([In] double MagnitudeVal, [In, MarshalAs(UnmanagedType.BStr)] string UnitStr);
        
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        extern void IGMCoordSystem.GetHorizResByAngAlongGroundVal(out double MagnitudeVal, [MarshalAs(UnmanagedType.BStr)] out string UnitStr);
        
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        extern void IGMCoordSystem.SetHorizResByPaperDistVal([In] double MagnitudeVal, [In, MarshalAs(UnmanagedType.BStr)] string UnitStr);
        
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        extern void IGMCoordSystem.GetHorizResByPaperDistVal(out double MagnitudeVal, [MarshalAs(UnmanagedType.BStr)] out string UnitStr);
        
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        extern void IGMCoordSystem.SetVertResByHeightVal([In] double MagnitudeVal, [In, MarshalAs(UnmanagedType.BStr)] string UnitStr);
        
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        extern void IGMCoordSystem.GetVertResByHeightVal(out double MagnitudeVal, [MarshalAs(UnmanagedType.BStr)] out string UnitStr);
        
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        extern void IGMCoordSystem.SetVertResByPaperHeightVal([In] double MagnitudeVal, [In, MarshalAs(UnmanagedType.BStr)] string UnitStr);
        
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        extern void IGMCoordSystem.GetVertResByPaperHeightVal(out double MagnitudeVal, [MarshalAs(UnmanagedType.BStr)] out string UnitStr);
        
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        extern void IGMCoordSystem.SetApproxHorizDataCenterAsGeogPntVal([In] double Longitude, [In] double Latitude);
        
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        extern void IGMCoordSystem.GetApproxHorizDataCenterAsGeogPntVal(out double Longitude, out double Latitude);
        
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        extern void IGMCoordSystem.SetApproxHorizDataCenterAsProjPntVal([In] double ProjectionX, [In] double ProjectionY);
        
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        extern void IGMCoordSystem.GetApproxHorizDataCenterAsProjPntVal(out double ProjectionX, out double ProjectionY);
        
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        extern void IGMCoordSystem.SetApproxHorizDataCenterAsGeocPntVal([In] double GeocentricX, [In] double GeocentricY, [In] double GeocentricZ);
        
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        extern void IGMCoordSystem.GetApproxHorizDataCenterAsGeocPntVal(out double GeocentricX, out double GeocentricY, out double GeocentricZ);
        
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        extern void IGMCoordSystem.SetApproxHorizDataCenterAsPaperPntVal([In] double PaperX, [In] double PaperY);
        
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        extern void IGMCoordSystem.GetApproxHorizDataCenterAsPaperPntVal(out double PaperX, out double PaperY);
        
        /// <summary>
        /// Same contract as the other TransformPoints declarations: Count is separate from the
        /// by-ref array, which may come back changed.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        extern void IGMCoordSystem.TransformPoints([In] CSPointConstants InputPointType, [In] int InputSpaceID, [In] CSPointConstants OutputPointType, [In] int OutputSpaceID, [In] int Count, [In, Out] ref Array Points);
        
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        extern void IGMCoordSystem.TransformPoint([In] CSPointConstants InputPointType, [In] int InputSpaceID, [In] CSPointConstants OutputPointType, [In] int OutputSpaceID, [In, Out] ref double X, [In, Out] ref double Y, [In, Out] ref double Z);
        
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden)]
        extern void IGMCoordSystem.LoadUsingPrimaryFromMGEfile([In, MarshalAs(UnmanagedType.BStr)] string MGEfileName);
        
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        extern void IGMCoordSystem.LoadFromGCoordSystemTableRowFormat([In] Array RowFormat);
        
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        extern void IGMCoordSystem.FormatGCoordSystemTableRow([In, Out] ref Array RowFormat);
        
        /// <summary>
        /// The only identity comparison available through an IGMCoordSystem reference.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        extern void IGMCoordSystem.IsEssentiallyIdentical([In, MarshalAs(UnmanagedType.IDispatch)] object CoordSystem, out bool IsEssentiallyIdentical);
        
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        extern void IGMCoordSystem.Clone([MarshalAs(UnmanagedType.IDispatch)] out object CoordSystemClone);
        
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        extern void IGMCoordSystem.CopyTo([In, MarshalAs(UnmanagedType.IDispatch)] object CoordSystemDest);
        
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        extern void IGMCoordSystem.GetStorageMeridianConvergence([In] double Longitude, [In] double Latitude, [In] double Height, out double StorageMeridianConvergence);
        
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        extern void IGMCoordSystem.IsTransformationValid([In] CSPointConstants InputPointType, [In] int InputSpaceID, [In] CSPointConstants OutputPointType, [In] int OutputSpaceID, out bool IsValid);

        /// <summary>
        /// ChangeGUID is present in every interface set.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        extern void IGMCoordSystem.ChangeGUID();
        
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        extern void IGMCoordSystem.SaveToFile([In, MarshalAs(UnmanagedType.BStr)] string FileName);
        
        /// <summary>
        /// Last explicit member. SaveToFile and LoadFromFile are declared in all three sets and on
        /// the public surface.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        extern void IGMCoordSystem.LoadFromFile([In, MarshalAs(UnmanagedType.BStr)] string FileName);
    }
}
