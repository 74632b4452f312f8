/*
 * Declares managed views of COM objects for a coordinate system, a coordinate-system manager and a
 * datum transformation, so the runtime can create and call them without any managed
 * implementation. CoordSystemsMgrClass is the creatable class, and its two extern properties reach
 * native code through interop and hand back interface wrappers. DGMCoordSystem is dispatch-only,
 * so each call is resolved by its DispId at run time. DGMDatumTransformation has no InterfaceType
 * attribute and so is bound as a dual interface, where declaration order also matters. Both
 * interfaces share one pattern for moving points: a validity check keyed by point type and space
 * ID, a single-point call that rewrites X, Y and Z in place, and an array call for many points.
 */
using System;
using System.Reflection;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace Pelrenor.GeoMedia.PCSS
{
    /// <summary>
    /// Guid is the class identifier and FCanCreate marks the class creatable, so constructing this
    /// type asks COM to instantiate the native object. ClassInterfaceType.None means no extra class
    /// interface is generated, so callers reach it only through the interfaces it lists.
    /// DefaultMember names CoordSystem as the member that late-bound callers reach when they use
    /// the object without a member name.
    /// </summary>
    [ComImport, ClassInterface(ClassInterfaceType.None), Guid("535F6210-2996-11CE-9BC7-08003622FF01"), TypeLibType(TypeLibTypeFlags.FCanCreate), DefaultMember("CoordSystem")]
    public class CoordSystemsMgrClass : DGMCoordSystemsMgr, CoordSystemsMgr, IGMCoordSystemsMgr
    {
        /// <summary>
        /// Implemented explicitly, so this getter is reachable only through a reference typed as
        /// IGMCoordSystemsMgr, not through the class itself. Extern with InternalCall leaves the
        /// body to the runtime, which forwards the call to the COM object, and MarshalAs Interface
        /// wraps the returned pointer as a managed CoordSystem.
        /// </summary>
        extern CoordSystem IGMCoordSystemsMgr.CoordSystem
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }

        /// <summary>
        /// Same forwarding as CoordSystem: read-only, explicit, and returned as a wrapped interface
        /// pointer.
        /// </summary>
        extern AltCoordSystemPaths IGMCoordSystemsMgr.AltCoordSystemPaths
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }
    }

    /// <summary>
    /// Dispatch-only, so every call goes through IDispatch and is matched by its DispId, not by its
    /// place in this list; changing a DispId retargets the call. FNonExtensible says the object
    /// adds no members at run time, and FHidden keeps the interface out of type browsers.
    /// </summary>
    [ComImport, Guid("15626FD0-33E0-11CE-9CB5-08003601C1AF"), InterfaceType(ComInterfaceType.InterfaceIsIDispatch), TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable)]
    public interface DGMCoordSystem
    {
        /// <summary>
        /// Resolution setters and getters come in pairs with consecutive DispIds, each setter one
        /// below its getter, as 103 and 104 here. Each pair takes a magnitude with a unit name as a
        /// string. Every member of this interface carries PreserveSig, so the signature is used
        /// exactly as written and values come back only through out and ref parameters.
        /// </summary>
        [DispId(103)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void SetHorizResByGroundDistVal([In] double MagnitudeVal, [MarshalAs(UnmanagedType.BStr), In] string UnitStr);
        [DispId(104)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void GetHorizResByGroundDistVal(out double MagnitudeVal, [MarshalAs(UnmanagedType.BStr)] out string UnitStr);
        [DispId(105)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void SetHorizResByAngAlongGroundVal([In] double MagnitudeVal, [MarshalAs(UnmanagedType.BStr), In] string UnitStr);
        [DispId(106)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void GetHorizResByAngAlongGroundVal(out double MagnitudeVal, [MarshalAs(UnmanagedType.BStr)] out string UnitStr);
        [DispId(107)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void SetHorizResByPaperDistVal([In] double MagnitudeVal, [MarshalAs(UnmanagedType.BStr), In] string UnitStr);
        [DispId(108)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void GetHorizResByPaperDistVal(out double MagnitudeVal, [MarshalAs(UnmanagedType.BStr)] out string UnitStr);
        [DispId(109)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void SetVertResByHeightVal([In] double MagnitudeVal, [MarshalAs(UnmanagedType.BStr), In] string UnitStr);
        [DispId(110)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void GetVertResByHeightVal(out double MagnitudeVal, [MarshalAs(UnmanagedType.BStr)] out string UnitStr);
        [DispId(111)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void SetVertResByPaperHeightVal([In] double MagnitudeVal, [MarshalAs(UnmanagedType.BStr), In] string UnitStr);
        [DispId(112)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void GetVertResByPaperHeightVal(out double MagnitudeVal, [MarshalAs(UnmanagedType.BStr)] out string UnitStr);
        /// <summary>
        /// The approximate data center can be given in four forms, geographic, projected,
        /// geocentric or paper, and each form has its own Set/Get pair, continuing the DispId
        /// sequence up to 120.
        /// </summary>
        [DispId(113)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void SetApproxHorizDataCenterAsGeogPntVal([In] double Longitude, [In] double Latitude);
        [DispId(114)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void GetApproxHorizDataCenterAsGeogPntVal(out double Longitude, out double Latitude);
        [DispId(115)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void SetApproxHorizDataCenterAsProjPntVal([In] double ProjectionX, [In] double ProjectionY);
        [DispId(116)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void GetApproxHorizDataCenterAsProjPntVal(out double ProjectionX, out double ProjectionY);
        [DispId(117)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void SetApproxHorizDataCenterAsGeocPntVal([In] double GeocentricX, [In] double GeocentricY, [In] double GeocentricZ);
        [DispId(118)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void GetApproxHorizDataCenterAsGeocPntVal(out double GeocentricX, out double GeocentricY, out double GeocentricZ);
        [DispId(119)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void SetApproxHorizDataCenterAsPaperPntVal([In] double PaperX, [In] double PaperY);
        [DispId(120)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void GetApproxHorizDataCenterAsPaperPntVal(out double PaperX, out double PaperY);
        /// <summary>
        /// Points is passed by reference so the callee can fill or replace the array. Count says
        /// how many points to process, and the point-type constants and space IDs choose the source
        /// and target spaces. DispIds 100 to 102 are declared after 103 to 132 in id order, which
        /// is harmless here because dispatch calls match by id.
        /// </summary>
        [DispId(100)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void TransformPoints([In] CSPointConstants InputPointType, [In] int InputSpaceID, [In] CSPointConstants OutputPointType, [In] int OutputSpaceID, [In] int Count, [In, Out] ref Array Points);
        /// <summary>
        /// Single-point form. X, Y and Z are both read and overwritten, so callers pass the input
        /// coordinates in the same variables that will receive the result.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(101)]
        void TransformPoint([In] CSPointConstants InputPointType, [In] int InputSpaceID, [In] CSPointConstants OutputPointType, [In] int OutputSpaceID, [In, Out] ref double X, [In, Out] ref double Y, [In, Out] ref double Z);
        /// <summary>
        /// FHidden on this function keeps it out of type browsers, but it can still be called
        /// through DispId 102.
        /// </summary>
        [TypeLibFunc(TypeLibFuncFlags.FHidden)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(102)]
        void LoadUsingPrimaryFromMGEfile([MarshalAs(UnmanagedType.BStr), In] string MGEfileName);
        /// <summary>
        /// RowFormat goes in by value for loading. In FormatGCoordSystemTableRow at DispId 122 it
        /// is passed by reference, so the callee writes the row into an array the caller supplies.
        /// </summary>
        [DispId(121)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void LoadFromGCoordSystemTableRowFormat([In] Array RowFormat);
        [DispId(122)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void FormatGCoordSystemTableRow([In, Out] ref Array RowFormat);
        /// <summary>
        /// The comparison result arrives through the out bool. The argument is marshalled as
        /// IDispatch, so it must be a COM object that exposes that interface. IsExactlyIdentical at
        /// DispId 131 has the same shape.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(123)]
        void IsEssentiallyIdentical([MarshalAs(UnmanagedType.IDispatch), In] object CoordSystem, out bool IsEssentiallyIdentical);
        /// <summary>
        /// Clone hands back a new object through an out IDispatch, while CopyTo writes this
        /// object's state into a destination the caller already holds.
        /// </summary>
        [DispId(124)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void Clone([MarshalAs(UnmanagedType.IDispatch)] out object CoordSystemClone);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(125)]
        void CopyTo([MarshalAs(UnmanagedType.IDispatch), In] object CoordSystemDest);
        /// <summary>
        /// Takes a geographic position with height and returns the convergence value only through
        /// the out parameter.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(126)]
        void GetStorageMeridianConvergence([In] double Longitude, [In] double Latitude, [In] double Height, out double StorageMeridianConvergence);
        /// <summary>
        /// Same leading arguments as TransformPoint but without coordinates, so a caller can ask
        /// this before attempting a transform.
        /// </summary>
        [DispId(127)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void IsTransformationValid([In] CSPointConstants InputPointType, [In] int InputSpaceID, [In] CSPointConstants OutputPointType, [In] int OutputSpaceID, out bool IsValid);
        [DispId(128)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void ChangeGUID();
        [DispId(129)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void SaveToFile([MarshalAs(UnmanagedType.BStr), In] string FileName);
        [DispId(130)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void LoadFromFile([MarshalAs(UnmanagedType.BStr), In] string FileName);
        [DispId(131)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void IsExactlyIdentical([MarshalAs(UnmanagedType.IDispatch), In] object CoordSystem, out bool IsExactlyIdentical);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(132)]
        void LoadFromMGEFileSecondaryCoordSystem([MarshalAs(UnmanagedType.BStr), In] string FileName);
    }

    /// <summary>
    /// No InterfaceType attribute is given, so the runtime treats this interface as dual.
    /// Early-bound calls use the vtable in declaration order, so members must not be reordered or
    /// inserted, while DispIds serve late-bound callers. These members lack PreserveSig, so a
    /// failure result from the COM object is raised as an exception.
    /// </summary>
    [ComImport, Guid("E3E00BE0-CB04-11D0-AFC5-08003601E529"), TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable)]
    public interface DGMDatumTransformation
    {
        /// <summary>
        /// Each read/write property uses one DispId for both accessors, and ids advance by two
        /// after such a property: 1610743808 here, then 1610743810 for ModelTypeStr. The read-only
        /// properties from BursaWolf onward advance by one each, and the methods continue from
        /// 1610743833.
        /// </summary>
        [DispId(1610743808)]
        CSDatumTransformationModelConstants ModelTypeVal
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1610743808)]
            get;
            [param: In]
            [DispId(1610743808)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            set;
        }

        /// <summary>
        /// String counterpart of ModelTypeVal, marshalled as a BSTR. The same pairing of an enum
        /// property with a string property repeats for the forward input and forward output
        /// geodetic datums.
        /// </summary>
        [DispId(1610743810)]
        string ModelTypeStr
        {
            [DispId(1610743810)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
            [DispId(1610743810)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [param: In]
            [param: MarshalAs(UnmanagedType.BStr)]
            set;
        }

        [DispId(1610743812)]
        CSGeodeticDatumConstants ForwardInputSpaceGeodeticDatumVal
        {
            [DispId(1610743812)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
            [param: In]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1610743812)]
            set;
        }

        [DispId(1610743814)]
        string ForwardInputSpaceGeodeticDatumStr
        {
            [DispId(1610743814)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
            [DispId(1610743814)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [param: In]
            [param: MarshalAs(UnmanagedType.BStr)]
            set;
        }

        [DispId(1610743816)]
        CSGeodeticDatumConstants ForwardOutputSpaceGeodeticDatumVal
        {
            [DispId(1610743816)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
            [param: In]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1610743816)]
            set;
        }

        [DispId(1610743818)]
        string ForwardOutputSpaceGeodeticDatumStr
        {
            [DispId(1610743818)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
            [DispId(1610743818)]
            [param: In]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [param: MarshalAs(UnmanagedType.BStr)]
            set;
        }

        [DispId(1610743820)]
        CSDatumTransformationDirectionConstants Direction
        {
            [DispId(1610743820)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
            [param: In]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1610743820)]
            set;
        }

        [DispId(1610743822)]
        string Name
        {
            [DispId(1610743822)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
            [DispId(1610743822)]
            [param: In]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [param: MarshalAs(UnmanagedType.BStr)]
            set;
        }

        [DispId(1610743824)]
        string Description
        {
            [DispId(1610743824)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
            [DispId(1610743824)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [param: In]
            [param: MarshalAs(UnmanagedType.BStr)]
            set;
        }

        /// <summary>
        /// Each model object is read-only and comes back as a wrapped interface pointer. The
        /// property shares its name with its type, which C# allows.
        /// </summary>
        [DispId(1610743826)]
        BursaWolf BursaWolf
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1610743826)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }

        [DispId(1610743827)]
        ComplexPolynomial ComplexPolynomial
        {
            [DispId(1610743827)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }

        [DispId(1610743828)]
        MultipleRegression MultipleRegression
        {
            [DispId(1610743828)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }

        [DispId(1610743829)]
        SecondDegreePolynomial SecondDegreePolynomial
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.Interface)]
            [DispId(1610743829)]
            get;
        }

        [DispId(1610743830)]
        StandardMolodensky StandardMolodensky
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1610743830)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }

        /// <summary>
        /// Both string collections are read-only and come back as interface wrappers: one for datum
        /// transformation model types and one for geodetic datums.
        /// </summary>
        [DispId(1610743831)]
        DGMStringCollection DatumTransModelTypeStrings
        {
            [DispId(1610743831)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }

        [DispId(1610743832)]
        DGMStringCollection GeodeticDatumStrings
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1610743832)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }

        /// <summary>
        /// Unlike DGMCoordSystem.CopyTo, the destination is typed as this interface and marshalled
        /// as an interface pointer rather than as IDispatch.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743833)]
        void CopyTo([MarshalAs(UnmanagedType.Interface), In] DGMDatumTransformation DatumTransformationDest);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743834)]
        void IsTransformationValid([In] CSPointConstants InputPointType, [In] int InputSpaceID, [In] CSPointConstants OutputPointType, [In] int OutputSpaceID, out bool IsValid);
        /// <summary>
        /// Same contract as the coordinate-system versions: the array or the three coordinates are
        /// updated in place, and the point types and space IDs choose the input and output spaces.
        /// </summary>
        [DispId(1610743835)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void TransformPoints([In] CSPointConstants InputPointType, [In] int InputSpaceID, [In] CSPointConstants OutputPointType, [In] int OutputSpaceID, [In] int Count, [In, Out] ref Array Points);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743836)]
        void TransformPoint([In] CSPointConstants InputPointType, [In] int InputSpaceID, [In] CSPointConstants OutputPointType, [In] int OutputSpaceID, [In, Out] ref double X, [In, Out] ref double Y, [In, Out] ref double Z);
    }
}
