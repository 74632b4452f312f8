/*
 * Declares managed views of COM automation objects for coordinate-system work: named transform
 * links, paper-space settings, projection algorithm names, least-squares observation and solver
 * classes, and unit-of-measure tables. No logic runs in managed code; every member is an interface
 * member or an extern method, so each call is forwarded to the native COM server. The server
 * matches dispatch-only interfaces by GUID and DispId, and dual interfaces by GUID and member
 * order. The enums carry the integer codes passed across that boundary, so their numeric values
 * must stay as declared. The collection types expose Count, a default Item member and a hidden
 * enumerator, which lets foreach walk them.
 */
namespace Pelrenor.GeoMedia.PCSS {

using System;
using System.Reflection;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

/// <summary>
/// Dispatch-only interface: each call is resolved by DispId through IDispatch, so the GUID and
/// every DispId must match what the server publishes.
/// </summary>
[Guid("7080A26A-80F3-11CF-A183-08003601D502"),
 InterfaceTypeAttribute(ComInterfaceType.InterfaceIsIDispatch),
 TypeLibTypeAttribute(TypeLibTypeFlags.FDispatchable |
      TypeLibTypeFlags.FNonExtensible),
 ComImport]
public interface Link {
    /// <summary>
    /// Comes back as an IDispatch pointer, so the caller gets a late-bound object and reads Type to
    /// learn which kind of link it holds.
    /// </summary>
    [DispId(3)]
    object LinkObject { [DispId(3), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        get; }

    /// <summary>
    /// No setter is declared, so the link kind can only be given when the entry is created through
    /// Links.Add.
    /// </summary>
    [DispId(4)]
    CSTransformLinkConstants Type { [DispId(4), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        get; }

}

/// <summary>
/// Named collection of Link entries; DefaultMember("Item") pairs with Item's DispId 0, the dispatch
/// default-value member.
/// </summary>
[Guid("7080A265-80F3-11CF-A183-08003601D502"),
 InterfaceTypeAttribute(ComInterfaceType.InterfaceIsIDispatch),
 TypeLibTypeAttribute(TypeLibTypeFlags.FDispatchable |
      TypeLibTypeFlags.FNonExtensible),
 DefaultMember("Item"),
 ComImport]
public interface Links {
    [DispId(3)]
    int Count { [DispId(3), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        get; }

    /// <summary>
    /// Returns nothing, so fetch the new entry afterwards with Item and the same Name.
    /// </summary>
    [DispId(100), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
    void Add([In, MarshalAs(UnmanagedType.BStr)] string Name,
             [In] CSTransformLinkConstants Type);

    /// <summary>
    /// Lookup is by name string, not by position, so the same Name used in Add finds the entry.
    /// </summary>
    [DispId(0), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
    [return: MarshalAs(UnmanagedType.Interface)]
    Link Item([In, MarshalAs(UnmanagedType.BStr)] string Name);

    /// <summary>
    /// Managed code adds no check here; what happens for a name not in the collection is up to the
    /// server.
    /// </summary>
    [DispId(101), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
    void Delete([In, MarshalAs(UnmanagedType.BStr)] string Name);

    /// <summary>
    /// Marked hidden for type-library browsers, but it stays callable and empties the collection in
    /// one call.
    /// </summary>
    [DispId(102), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
    [TypeLibFunc(TypeLibFuncFlags.FHidden)]void DeleteAll();

    /// <summary>
    /// DispId -4 is the standard new-enum member; the custom marshaler wraps the returned
    /// IEnumVARIANT as an IEnumerator so foreach over Links works.
    /// </summary>
    [DispId(-4), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
    [TypeLibFunc(TypeLibFuncFlags.FHidden)]
    [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
    System.Collections.IEnumerator GetEnumerator();

}

[Guid("D74800A1-3762-11D0-AF9C-08003601E529"),
 InterfaceTypeAttribute(ComInterfaceType.InterfaceIsIDispatch),
 TypeLibTypeAttribute(TypeLibTypeFlags.FDispatchable |
      TypeLibTypeFlags.FNonExtensible),
 ComImport]
public interface PaperSpace {
    /// <summary>
    /// Holds the denominator only; a 1:50000 scale is stored as 50000.
    /// </summary>
    [DispId(1)]
    double NominalMapScaleDenominator
    {
        [DispId(1), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        get;
        [DispId(1), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [param: In]
        set;
    }

    /// <summary>
    /// The getter and setter share DispId 2, acting as the property get and put of one dispatch
    /// member, and the matrix travels as a whole Array.
    /// </summary>
    [DispId(2)]
    Array ProjectionToPaperMatrix
    {
        [DispId(2), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        get;
        [DispId(2), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [param: In]
        set;
    }

}

/// <summary>
/// Read-only list of projection algorithm names; unlike Links, Item takes an int position rather
/// than a name.
/// </summary>
[Guid("887BC702-D9A4-11CE-9656-08003601C1AF"),
 InterfaceTypeAttribute(ComInterfaceType.InterfaceIsIDispatch),
 TypeLibTypeAttribute(TypeLibTypeFlags.FDispatchable |
      TypeLibTypeFlags.FNonExtensible),
 DefaultMember("Item"),
 ComImport]
public interface ProjAlgorithmStrings {
    [DispId(3)]
    int Count { [DispId(3), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        get; }

    /// <summary>
    /// Nothing here fixes whether indexing starts at 0 or 1; read Count to know how many names
    /// exist.
    /// </summary>
    [DispId(0), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
    [return: MarshalAs(UnmanagedType.BStr)]
    string Item([In] int index);

    /// <summary>
    /// Same new-enum pattern as Links.GetEnumerator, letting foreach yield the names.
    /// </summary>
    [DispId(-4), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
    [TypeLibFunc(TypeLibFuncFlags.FHidden)]
    [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
    System.Collections.IEnumerator GetEnumerator();

}

/// <summary>
/// Codes for an observation's role in the least-squares fit, sent to the server as 0 or 1.
/// </summary>
public enum LeastSquaresObservationConstants {
    cslsoCheckPoint = 0, cslsoControlPoint = 1, 
};

/// <summary>
/// cslsmUndefined is 0, which is also default(LeastSquaresModelConstants), so a model field never
/// assigned reads as undefined.
/// </summary>
public enum LeastSquaresModelConstants {
    cslsmUndefined = 0, cslsmAffine = 1, 
    cslsmGeometricallyInterpretedAffine = 2, cslsmHelmert = 3, 
    cslsmLinearProjective = 4, cslsmProjective = 5, 
    cslsmLinear2Dim2ndDegPolynomial = 6, 
    cslsmLinear2DimNDegPolynomial = 7, 
    cslsmLinear2DimNDegConformalPolynomial = 8, 
    cslsm2DimNDegPolynomial = 9, 
    cslsm2DimNDegConformalPolynomial = 10, 
    cslsmLinear3DimNDegPolynomial = 11, 
    cslsm3DimNDegPolynomial = 12, 
    cslsm7ParameterConformal = 13, cslsmBursaWolf = 14, 
};

/// <summary>
/// Handedness codes for the homogeneous matrix; right-handed is 0 and so is the default value.
/// </summary>
public enum LeastSquaresHomogeneousMatrixConstants {
    cslshmRightHanded = 0, cslshmLeftHanded = 1, 
};

/// <summary>
/// cslswSystem1AndSystem2 (3) equals cslswSystem1Only (1) OR cslswSystem2Only (2), so the four
/// codes line up with a two-bit pattern.
/// </summary>
public enum LeastSquaresWeightsUsageConstants {
    cslswNone = 0, cslswSystem1Only = 1, 
    cslswSystem2Only = 2, cslswSystem1AndSystem2 = 3, 
};

/// <summary>
/// Numbering starts at 1, so default(MatrixConstants) is 0, which names no member; assign a value
/// explicitly.
/// </summary>
[TypeLibTypeAttribute(TypeLibTypeFlags.FHidden)]
public enum MatrixConstants {
    gmmIdentity = 1, gmmScale = 2, gmmTranslation = 3, 
    gmmScalePlusTranslation = 4, gmmTwoByTwo = 5, 
    gmmTwoByTwoPlusTranslation = 6, gmmGeneral = 7, 
    gmmGeneralMinusProjAndOverallScale = 8, 
};

/// <summary>
/// Creatable COM class: new ObservationsClass() asks COM for the object with this GUID as class ID,
/// and ClassInterfaceType.None means only the listed interfaces are exposed.
/// </summary>
[Guid("CCA27FFC-08FC-11D1-BC0F-080036EA3003"),
 DefaultMember("Item"),
 TypeLibTypeAttribute(TypeLibTypeFlags.FCanCreate),
 ClassInterfaceAttribute(ClassInterfaceType.None),
 ComImport]
public class ObservationsClass : Pelrenor.GeoMedia.PCSS.DGMObservations, Observations, System.Collections.IEnumerable {
    /// <summary>
    /// Returns the new Observation directly, unlike Links.Add, which returns nothing.
    /// </summary>
    [MethodImpl(MethodImplOptions.InternalCall), DispId(1610743811)]
    [return: MarshalAs(UnmanagedType.Interface)]
    virtual public extern Pelrenor.GeoMedia.PCSS.Observation Add();

    /// <summary>
    /// The index is marshalled as a VARIANT (UnmanagedType.Struct on object), so the caller chooses
    /// a key type the server accepts.
    /// </summary>
    [MethodImpl(MethodImplOptions.InternalCall), DispId(1610743812)]
    virtual public extern void Delete([In, MarshalAs(UnmanagedType.Struct)] object index);

    [MethodImpl(MethodImplOptions.InternalCall), DispId(1610743813)]
    virtual public extern void DeleteAll();

    /// <summary>
    /// Takes the same VARIANT key as Delete; DispId 0 matches the DefaultMember declared on the
    /// class.
    /// </summary>
    [MethodImpl(MethodImplOptions.InternalCall), DispId(0)]
    [return: MarshalAs(UnmanagedType.Interface)]
    virtual public extern Pelrenor.GeoMedia.PCSS.Observation Item([In, MarshalAs(UnmanagedType.Struct)] object index);

    [MethodImpl(MethodImplOptions.InternalCall), DispId(-4), TypeLibFunc(TypeLibFuncFlags.FHidden)]
    [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
    virtual public extern global::System.Collections.IEnumerator GetEnumerator();

}

/// <summary>
/// Creatable least-squares solver; its methods carry consecutive DispIds 1610743852 to 1610743856
/// that must match the server.
/// </summary>
[Guid("75692B94-F328-11D0-BC0C-080036EA3003"),
 TypeLibTypeAttribute(TypeLibTypeFlags.FCanCreate),
 ClassInterfaceAttribute(ClassInterfaceType.None),
 ComImport]
public class LeastSquaresClass : Pelrenor.GeoMedia.PCSS.DGMLeastSquares, LeastSquares {
    /// <summary>
    /// The destination is passed as an existing LeastSquares interface pointer, so create it first,
    /// for example with new LeastSquaresClass().
    /// </summary>
    [MethodImpl(MethodImplOptions.InternalCall), DispId(1610743852)]
    virtual public extern void CopyTo([In, MarshalAs(UnmanagedType.Interface)] Pelrenor.GeoMedia.PCSS.LeastSquares LeastSquaresDest);

    /// <summary>
    /// The answer comes back through the out parameter IsValid, not a return value, for the given
    /// pair of point types and space IDs.
    /// </summary>
    [MethodImpl(MethodImplOptions.InternalCall), DispId(1610743853)]
    virtual public extern void IsTransformationValid([In] Pelrenor.GeoMedia.PCSS.CSPointConstants InputPointType, [In] int InputSpaceID, [In] Pelrenor.GeoMedia.PCSS.CSPointConstants OutputPointType, [In] int OutputSpaceID, out bool IsValid);

    /// <summary>
    /// Count says how many points to process, and Points is passed by ref in both directions, so
    /// the results arrive in the same variable.
    /// </summary>
    [MethodImpl(MethodImplOptions.InternalCall), DispId(1610743854)]
    virtual public extern void TransformPoints([In] Pelrenor.GeoMedia.PCSS.CSPointConstants InputPointType, [In] int InputSpaceID, [In] Pelrenor.GeoMedia.PCSS.CSPointConstants OutputPointType, [In] int OutputSpaceID, [In] int Count, [In] [Out] ref Array Points);

    /// <summary>
    /// X, Y and Z are passed by ref in both directions, so the transformed coordinates replace the
    /// inputs in the caller's variables.
    /// </summary>
    [MethodImpl(MethodImplOptions.InternalCall), DispId(1610743855)]
    virtual public extern void TransformPoint([In] Pelrenor.GeoMedia.PCSS.CSPointConstants InputPointType, [In] int InputSpaceID, [In] Pelrenor.GeoMedia.PCSS.CSPointConstants OutputPointType, [In] int OutputSpaceID, [In] [Out] ref double X, [In] [Out] ref double Y, [In] [Out] ref double Z);

    /// <summary>
    /// Takes no arguments and returns nothing, so any computed result stays inside the COM object.
    /// </summary>
    [MethodImpl(MethodImplOptions.InternalCall), DispId(1610743856)]
    virtual public extern void CalculateTransformation();

}

/// <summary>
/// Dual interface called through its vtable: member order must match the native interface, and
/// without PreserveSig a failing HRESULT is raised as an exception.
/// </summary>
[Guid("3EB69073-512E-413D-8B70-04E799F1754B"),
 InterfaceTypeAttribute(ComInterfaceType.InterfaceIsDual),
 TypeLibTypeAttribute(TypeLibTypeFlags.FHidden |
      TypeLibTypeFlags.FOleAutomation),
 ComImport]
public interface IGMUnitsOfMeasureTables2
{
    /// <summary>
    /// Returns the new unit's ID; the same AppName and AppVersionStr pair is passed to
    /// DeleteUserDefinedUnit and LoadUserDefinedUnits.
    /// </summary>
    [MethodImpl(MethodImplOptions.InternalCall)]
    int AddUserDefinedUnit([In] UnitTypeConstants UnitType, [In, MarshalAs(UnmanagedType.BStr)] string UnitName, [In] double NumCompBaseUnits, [In] double UnitOffset, [In, MarshalAs(UnmanagedType.BStr)] string AppName, [In, MarshalAs(UnmanagedType.BStr)] string AppVersionStr);

    /// <summary>
    /// Both IDs are ints such as those from GetUnitID or GetUnitIDs for the same UnitType.
    /// </summary>
    [MethodImpl(MethodImplOptions.InternalCall)]
    double ConvertUnitToUnit([In] UnitTypeConstants UnitType, [In] double ValueIn, [In] int UnitIDFrom, [In] int UnitIDTo);

    [MethodImpl(MethodImplOptions.InternalCall)]
    void DeleteUserDefinedUnit([In] UnitTypeConstants UnitType, [In] int UnitID, [In, MarshalAs(UnmanagedType.BStr)] string AppName, [In, MarshalAs(UnmanagedType.BStr)] string AppVersionStr);

    [MethodImpl(MethodImplOptions.InternalCall)]
    int GetCompBaseUnit([In] UnitTypeConstants UnitType);

    /// <summary>
    /// Filter is an optional VARIANT, so callers may leave it out; this parameter is the only
    /// difference from IGMUnitsOfMeasureTables.
    /// </summary>
    [MethodImpl(MethodImplOptions.InternalCall)]
    [return: MarshalAs(UnmanagedType.Interface)]
    UnitIDs GetUnitIDs([In] UnitTypeConstants UnitType, [In, Optional, MarshalAs(UnmanagedType.Struct)] object Filter);

    /// <summary>
    /// CaseFlag is an optional VARIANT that callers may leave out.
    /// </summary>
    [MethodImpl(MethodImplOptions.InternalCall)]
    int GetUnitID([In] UnitTypeConstants UnitType, [In, MarshalAs(UnmanagedType.BStr)] string UnitName, [In, Optional, MarshalAs(UnmanagedType.Struct)] object CaseFlag);

    /// <summary>
    /// Takes only the ID with no UnitType, so IDs are looked up without a unit-type argument.
    /// </summary>
    [MethodImpl(MethodImplOptions.InternalCall)]
    [return: MarshalAs(UnmanagedType.BStr)]
    string GetUnitName([In] int UnitID);

    [MethodImpl(MethodImplOptions.InternalCall)]
    void LoadUserDefinedUnits([In, MarshalAs(UnmanagedType.BStr)] string AppName, [In, MarshalAs(UnmanagedType.BStr)] string AppVersionStr);

}

/// <summary>
/// Earlier dual interface with its own GUID, so a server object can be queried for either version.
/// </summary>
[Guid("D009AF70-DCC2-11CE-AF56-08003601E529"),
 InterfaceTypeAttribute(ComInterfaceType.InterfaceIsDual),
 TypeLibTypeAttribute(TypeLibTypeFlags.FHidden |
      TypeLibTypeFlags.FOleAutomation),
 ComImport]
public interface IGMUnitsOfMeasureTables {
    [MethodImpl(MethodImplOptions.InternalCall)]
    int AddUserDefinedUnit([In] UnitTypeConstants UnitType, [In, MarshalAs(UnmanagedType.BStr)] string UnitName, [In] double NumCompBaseUnits, [In] double UnitOffset, [In, MarshalAs(UnmanagedType.BStr)] string AppName, [In, MarshalAs(UnmanagedType.BStr)] string AppVersionStr);

    [MethodImpl(MethodImplOptions.InternalCall)]
    double ConvertUnitToUnit([In] UnitTypeConstants UnitType, [In] double ValueIn, [In] int UnitIDFrom, [In] int UnitIDTo);

    [MethodImpl(MethodImplOptions.InternalCall)]
    void DeleteUserDefinedUnit([In] UnitTypeConstants UnitType, [In] int UnitID, [In, MarshalAs(UnmanagedType.BStr)] string AppName, [In, MarshalAs(UnmanagedType.BStr)] string AppVersionStr);

    [MethodImpl(MethodImplOptions.InternalCall)]
    int GetCompBaseUnit([In] UnitTypeConstants UnitType);

    /// <summary>
    /// Unlike IGMUnitsOfMeasureTables2.GetUnitIDs, it has no Filter parameter.
    /// </summary>
    [MethodImpl(MethodImplOptions.InternalCall)]
    [return: MarshalAs(UnmanagedType.Interface)]
    UnitIDs GetUnitIDs([In] UnitTypeConstants UnitType);

    [MethodImpl(MethodImplOptions.InternalCall)]
    int GetUnitID([In] UnitTypeConstants UnitType, [In, MarshalAs(UnmanagedType.BStr)] string UnitName, [In, Optional, MarshalAs(UnmanagedType.Struct)] object CaseFlag);

    [MethodImpl(MethodImplOptions.InternalCall)]
    [return: MarshalAs(UnmanagedType.BStr)]
    string GetUnitName([In] int UnitID);

    [MethodImpl(MethodImplOptions.InternalCall)]
    void LoadUserDefinedUnits([In, MarshalAs(UnmanagedType.BStr)] string AppName, [In, MarshalAs(UnmanagedType.BStr)] string AppVersionStr);

}
}
