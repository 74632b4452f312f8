/*
 * Declares managed views of COM interfaces, creatable coclasses and enums, so .NET code can drive
 * an in-memory recordset, an index cache pipe, three filter services, three function packages and
 * two query collections. No method here has a managed body. Each is an interface member or is
 * extern with InternalCall, so the runtime forwards the call to the underlying COM object, using
 * the interface Guid and the DispId. The in-memory recordset and locate filter coclasses repeat
 * their interface's DispIds, so a late-bound call and an early-bound call reach the same member.
 */
using System.Collections;
using System.Reflection;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace Pelrenor.GeoMedia.PDBPipe;

/// <summary>
/// Dual, dispatchable interface identified by its Guid. FNonExtensible means callers cannot add
/// members at run time through IDispatch, and FHidden keeps it out of type browsers.
/// </summary>
[ComImport()]
[Guid("3DCB2383-3BF0-11D1-9211-006097383187")]
[TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable)]
public interface IInMemoryRecordset
{
    /// <summary>
    /// All four arguments are marshaled as VARIANTs and marked Optional, so a caller may leave any
    /// of them out. The COM object returns the created field as a GField interface pointer.
    /// </summary>
    [MethodImpl(MethodImplOptions.InternalCall)]
    [DispId(1610743809)]
    [TypeLibFunc(TypeLibFuncFlags.FHidden)]
    [return: MarshalAs(UnmanagedType.Interface)]
    GField AddReadOnlyField([In, Optional, MarshalAs(UnmanagedType.Struct)] object Collating, [In, Optional, MarshalAs(UnmanagedType.Struct)] object SourceDatabase, [In, Optional, MarshalAs(UnmanagedType.Struct)] object SourceTable, [In, Optional, MarshalAs(UnmanagedType.Struct)] object SourceField);
    /// <summary>
    /// Same signature as AddReadOnlyField. Only the distinct DispId selects this member when it is
    /// called through IDispatch.
    /// </summary>
    [MethodImpl(MethodImplOptions.InternalCall)]
    [DispId(1610743810)]
    [TypeLibFunc(TypeLibFuncFlags.FHidden)]
    [return: MarshalAs(UnmanagedType.Interface)]
    GField AddReadWriteField([In, Optional, MarshalAs(UnmanagedType.Struct)] object Collating, [In, Optional, MarshalAs(UnmanagedType.Struct)] object SourceDatabase, [In, Optional, MarshalAs(UnmanagedType.Struct)] object SourceTable, [In, Optional, MarshalAs(UnmanagedType.Struct)] object SourceField);
}

/// <summary>
/// Derives from IGMCustomFilterService and adds seven members. The spatial and value-list
/// interfaces below declare the same members with the same DispIds, and only the interface Guid
/// tells the three apart, so a cast or QueryInterface must name the right interface type.
/// </summary>
[ComImport()]
[Guid("4A1355AB-BC2C-4D28-B2CE-2CFAFFB80716")]
[TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable)]
public interface ILocateFilterService : IGMCustomFilterService
{
    /// <summary>
    /// OnSave and OnLoad both receive an ExtendedPropertySet. OnSave returns a bool produced by the
    /// COM object, while OnLoad returns nothing.
    /// </summary>
    [MethodImpl(MethodImplOptions.InternalCall)]
    [DispId(1610743809)]
    bool OnSave([In, MarshalAs(UnmanagedType.Interface)] ExtendedPropertySet pIExtendedPropertySet);
    [MethodImpl(MethodImplOptions.InternalCall)]
    [DispId(1610743810)]
    void OnLoad([In, MarshalAs(UnmanagedType.Interface)] ExtendedPropertySet pIExtendedPropertySet);
    [MethodImpl(MethodImplOptions.InternalCall)]
    [DispId(1610743811)]
    void OnClose();
    [MethodImpl(MethodImplOptions.InternalCall)]
    [DispId(1610743812)]
    void OnBeginCompletePass();
    [MethodImpl(MethodImplOptions.InternalCall)]
    [DispId(1610743813)]
    void OnEndCompletePass();
    /// <summary>
    /// ValidateInputs and EvaluateRecord both take the input recordset as an interface pointer.
    /// EvaluateRecord's bool result is computed by the COM object for the recordset as passed.
    /// </summary>
    [MethodImpl(MethodImplOptions.InternalCall)]
    [DispId(1610743814)]
    void ValidateInputs([In, MarshalAs(UnmanagedType.Interface)] GRecordset pInputGRecordset);
    [MethodImpl(MethodImplOptions.InternalCall)]
    [DispId(1610743815)]
    bool EvaluateRecord([In, MarshalAs(UnmanagedType.Interface)] GRecordset pInputGRecordset);
}

/// <summary>
/// Same member list and DispIds as ILocateFilterService, under its own Guid.
/// </summary>
[ComImport()]
[TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable)]
[Guid("41D0AC04-9F81-11D4-97CA-006097382AF3")]
public interface ISpatialFilterService : IGMCustomFilterService
{
    [MethodImpl(MethodImplOptions.InternalCall)]
    [DispId(1610743809)]
    bool OnSave([In, MarshalAs(UnmanagedType.Interface)] ExtendedPropertySet pIExtendedPropertySet);
    [MethodImpl(MethodImplOptions.InternalCall)]
    [DispId(1610743810)]
    void OnLoad([In, MarshalAs(UnmanagedType.Interface)] ExtendedPropertySet pIExtendedPropertySet);
    [MethodImpl(MethodImplOptions.InternalCall)]
    [DispId(1610743811)]
    void OnClose();
    [MethodImpl(MethodImplOptions.InternalCall)]
    [DispId(1610743812)]
    void OnBeginCompletePass();
    [MethodImpl(MethodImplOptions.InternalCall)]
    [DispId(1610743813)]
    void OnEndCompletePass();
    [MethodImpl(MethodImplOptions.InternalCall)]
    [DispId(1610743814)]
    void ValidateInputs([In, MarshalAs(UnmanagedType.Interface)] GRecordset pInputGRecordset);
    [MethodImpl(MethodImplOptions.InternalCall)]
    [DispId(1610743815)]
    bool EvaluateRecord([In, MarshalAs(UnmanagedType.Interface)] GRecordset pInputGRecordset);
}

/// <summary>
/// Same member list and DispIds as the other two filter service interfaces, under its own Guid.
/// </summary>
[ComImport()]
[TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable)]
[Guid("6481EF70-D31D-46FD-9AB3-AADCB214D7F2")]
public interface IValueListFilterService : IGMCustomFilterService
{
    [MethodImpl(MethodImplOptions.InternalCall)]
    [DispId(1610743809)]
    bool OnSave([In, MarshalAs(UnmanagedType.Interface)] ExtendedPropertySet pIExtendedPropertySet);
    [MethodImpl(MethodImplOptions.InternalCall)]
    [DispId(1610743810)]
    void OnLoad([In, MarshalAs(UnmanagedType.Interface)] ExtendedPropertySet pIExtendedPropertySet);
    [MethodImpl(MethodImplOptions.InternalCall)]
    [DispId(1610743811)]
    void OnClose();
    [MethodImpl(MethodImplOptions.InternalCall)]
    [DispId(1610743812)]
    void OnBeginCompletePass();
    [MethodImpl(MethodImplOptions.InternalCall)]
    [DispId(1610743813)]
    void OnEndCompletePass();
    [MethodImpl(MethodImplOptions.InternalCall)]
    [DispId(1610743814)]
    void ValidateInputs([In, MarshalAs(UnmanagedType.Interface)] GRecordset pInputGRecordset);
    [MethodImpl(MethodImplOptions.InternalCall)]
    [DispId(1610743815)]
    bool EvaluateRecord([In, MarshalAs(UnmanagedType.Interface)] GRecordset pInputGRecordset);
}

/// <summary>
/// Creatable coclass, so constructing it with new makes the runtime create the COM object
/// registered under this Guid. ClassInterfaceType.None means no class interface is generated, so
/// callers reach its members through IInMemoryRecordset or InMemoryRecordset.
/// </summary>
[ComImport()]
[Guid("3DCB2382-3BF0-11D1-9211-006097383187")]
[ClassInterface(ClassInterfaceType.None)]
[TypeLibType(TypeLibTypeFlags.FCanCreate | TypeLibTypeFlags.FHidden)]
public class InMemoryRecordsetClass : IInMemoryRecordset, InMemoryRecordset
{
    /// <summary>
    /// Virtual extern with InternalCall, so the body lives in the COM object. Its DispId matches
    /// the one on IInMemoryRecordset, so dispatch and vtable calls agree.
    /// </summary>
    [MethodImpl(MethodImplOptions.InternalCall)]
    [DispId(1610743809)]
    [TypeLibFunc(TypeLibFuncFlags.FHidden)]
    [return: MarshalAs(UnmanagedType.Interface)]
    public virtual extern GField AddReadOnlyField([In, Optional, MarshalAs(UnmanagedType.Struct)] object Collating, [In, Optional, MarshalAs(UnmanagedType.Struct)] object SourceDatabase, [In, Optional, MarshalAs(UnmanagedType.Struct)] object SourceTable, [In, Optional, MarshalAs(UnmanagedType.Struct)] object SourceField);
    [MethodImpl(MethodImplOptions.InternalCall)]
    [DispId(1610743810)]
    [TypeLibFunc(TypeLibFuncFlags.FHidden)]
    [return: MarshalAs(UnmanagedType.Interface)]
    public virtual extern GField AddReadWriteField([In, Optional, MarshalAs(UnmanagedType.Struct)] object Collating, [In, Optional, MarshalAs(UnmanagedType.Struct)] object SourceDatabase, [In, Optional, MarshalAs(UnmanagedType.Struct)] object SourceTable, [In, Optional, MarshalAs(UnmanagedType.Struct)] object SourceField);
}

/// <summary>
/// ComSourceInterfaces takes a null-separated list of event source interfaces, and this string
/// names one interface followed by two null characters. Implementing _IndexCachePipeEvents_Event
/// lets managed code attach handlers to events the COM object raises.
/// </summary>
[ComSourceInterfaces("Pelrenor.GeoMedia.PDBPipe._IndexCachePipeEvents\x0\x0")]
[ComImport()]
[Guid("09713388-9D72-11D5-9283-0000E22B9EF0")]
[ClassInterface(ClassInterfaceType.None)]
[TypeLibType(TypeLibTypeFlags.FCanCreate | TypeLibTypeFlags.FHidden)]
public class IndexCachePipeClass : DGMIndexCachePipe, IndexCachePipe, _IndexCachePipeEvents_Event
{
    /// <summary>
    /// Name is an optional VARIANT, so it can be omitted. The new index comes back as a GIndex
    /// interface pointer.
    /// </summary>
    [MethodImpl(MethodImplOptions.InternalCall)]
    [DispId(6)]
    [TypeLibFunc(TypeLibFuncFlags.FHidden)]
    [return: MarshalAs(UnmanagedType.Interface)]
    public virtual extern GIndex CreateIndex([In, Optional, MarshalAs(UnmanagedType.Struct)] object Name);
    /// <summary>
    /// The index is passed as a VARIANT rather than a typed string, so the COM side decides which
    /// value types it accepts.
    /// </summary>
    [MethodImpl(MethodImplOptions.InternalCall)]
    [DispId(7)]
    [TypeLibFunc(TypeLibFuncFlags.FHidden)]
    public virtual extern void ActivateIndex([In, MarshalAs(UnmanagedType.Struct)] object vbstrIndex);
}

/// <summary>
/// Creatable coclass for ILocateFilterService; new creates the COM object registered under this
/// Guid.
/// </summary>
[ComImport()]
[ClassInterface(ClassInterfaceType.None)]
[Guid("A116D9EA-C81C-48B5-98AD-FE185CA91E50")]
[TypeLibType(TypeLibTypeFlags.FCanCreate | TypeLibTypeFlags.FHidden)]
public class LocateFilterServiceClass : ILocateFilterService, LocateFilterService
{
    /// <summary>
    /// Every member below is extern and carries the same DispId as the matching
    /// ILocateFilterService member.
    /// </summary>
    [MethodImpl(MethodImplOptions.InternalCall)]
    [DispId(1610743809)]
    public virtual extern bool OnSave([In, MarshalAs(UnmanagedType.Interface)] ExtendedPropertySet pIExtendedPropertySet);
    [MethodImpl(MethodImplOptions.InternalCall)]
    [DispId(1610743810)]
    public virtual extern void OnLoad([In, MarshalAs(UnmanagedType.Interface)] ExtendedPropertySet pIExtendedPropertySet);
    [MethodImpl(MethodImplOptions.InternalCall)]
    [DispId(1610743811)]
    public virtual extern void OnClose();
    [MethodImpl(MethodImplOptions.InternalCall)]
    [DispId(1610743812)]
    public virtual extern void OnBeginCompletePass();
    [MethodImpl(MethodImplOptions.InternalCall)]
    [DispId(1610743813)]
    public virtual extern void OnEndCompletePass();
    [MethodImpl(MethodImplOptions.InternalCall)]
    [DispId(1610743814)]
    public virtual extern void ValidateInputs([In, MarshalAs(UnmanagedType.Interface)] GRecordset pInputGRecordset);
    [MethodImpl(MethodImplOptions.InternalCall)]
    [DispId(1610743815)]
    public virtual extern bool EvaluateRecord([In, MarshalAs(UnmanagedType.Interface)] GRecordset pInputGRecordset);
}

/// <summary>
/// Implements IGMCustomPipeWrapper. No class interface is generated, so OnLoad is reached through
/// that interface or through LocateFilterWrapper.
/// </summary>
[ComImport()]
[ClassInterface(ClassInterfaceType.None)]
[TypeLibType(TypeLibTypeFlags.FCanCreate | TypeLibTypeFlags.FHidden)]
[Guid("490735AB-9D79-4240-8DAB-3F069D830D9F")]
public class LocateFilterWrapperClass : IGMCustomPipeWrapper, LocateFilterWrapper
{
    /// <summary>
    /// No DispId is set here, so its dispatch identity comes from the interface it implements. The
    /// argument is marshaled as IDispatch, so the object passed must support late binding.
    /// </summary>
    [MethodImpl(MethodImplOptions.InternalCall)]
    public virtual extern void OnLoad([In, MarshalAs(UnmanagedType.IDispatch)] object pCustomPipe);
}

/// <summary>
/// One of three function-package coclasses with identical member lists and DispIds, told apart only
/// by Guid. DefaultMember names Value as the member that reflection calls with an empty member name
/// resolve to.
/// </summary>
[ComImport()]
[ClassInterface(ClassInterfaceType.None)]
[TypeLibType(TypeLibTypeFlags.FCanCreate | TypeLibTypeFlags.FHidden)]
[Guid("75AF7871-4EE9-11D5-A406-080036872004")]
[DefaultMember("Value")]
public class LogicalFunctionsClass : IGMCustomFunctionPackage, LogicalFunctions
{
    /// <summary>
    /// MoveNext and Reset take no arguments and return nothing. Any state they change is held
    /// inside the COM object, not in this class.
    /// </summary>
    [MethodImpl(MethodImplOptions.InternalCall)]
    [DispId(6)]
    public virtual extern void MoveNext();
    [MethodImpl(MethodImplOptions.InternalCall)]
    [DispId(7)]
    public virtual extern void Reset();
    [MethodImpl(MethodImplOptions.InternalCall)]
    [DispId(8)]
    public virtual extern void Validate();
    [MethodImpl(MethodImplOptions.InternalCall)]
    [DispId(9)]
    public virtual extern void Close();
    /// <summary>
    /// The index is passed as a plain int and the result comes back as a VARIANT converted to
    /// object, so callers must check its runtime type before using it.
    /// </summary>
    [MethodImpl(MethodImplOptions.InternalCall)]
    [DispId(14)]
    [return: MarshalAs(UnmanagedType.Struct)]
    public virtual extern object GetFunctionDefinition([In] int ActiveFunctionIndex);
}

/// <summary>
/// Same members and DispIds as LogicalFunctionsClass, under its own Guid.
/// </summary>
[ComImport()]
[TypeLibType(TypeLibTypeFlags.FCanCreate | TypeLibTypeFlags.FHidden)]
[Guid("75AF7873-4EE9-11D5-A406-080036872004")]
[ClassInterface(ClassInterfaceType.None)]
[DefaultMember("Value")]
public class MathFunctionsClass : IGMCustomFunctionPackage, MathFunctions
{
    [MethodImpl(MethodImplOptions.InternalCall)]
    [DispId(6)]
    public virtual extern void MoveNext();
    [MethodImpl(MethodImplOptions.InternalCall)]
    [DispId(7)]
    public virtual extern void Reset();
    [MethodImpl(MethodImplOptions.InternalCall)]
    [DispId(8)]
    public virtual extern void Validate();
    [MethodImpl(MethodImplOptions.InternalCall)]
    [DispId(9)]
    public virtual extern void Close();
    [MethodImpl(MethodImplOptions.InternalCall)]
    [DispId(14)]
    [return: MarshalAs(UnmanagedType.Struct)]
    public virtual extern object GetFunctionDefinition([In] int ActiveFunctionIndex);
}

/// <summary>
/// Same members and DispIds as the other two function packages, under its own Guid.
/// </summary>
[ComImport()]
[Guid("75AF7872-4EE9-11D5-A406-080036872004")]
[TypeLibType(TypeLibTypeFlags.FCanCreate | TypeLibTypeFlags.FHidden)]
[ClassInterface(ClassInterfaceType.None)]
[DefaultMember("Value")]
public class MiscFunctionsClass : IGMCustomFunctionPackage, MiscFunctions
{
    [MethodImpl(MethodImplOptions.InternalCall)]
    [DispId(6)]
    public virtual extern void MoveNext();
    [MethodImpl(MethodImplOptions.InternalCall)]
    [DispId(7)]
    public virtual extern void Reset();
    [MethodImpl(MethodImplOptions.InternalCall)]
    [DispId(8)]
    public virtual extern void Validate();
    [MethodImpl(MethodImplOptions.InternalCall)]
    [DispId(9)]
    public virtual extern void Close();
    [MethodImpl(MethodImplOptions.InternalCall)]
    [DispId(14)]
    [return: MarshalAs(UnmanagedType.Struct)]
    public virtual extern object GetFunctionDefinition([In] int ActiveFunctionIndex);
}

/// <summary>
/// Members take implicit values starting at zero: gmosmFirstRecordset is 0, gmosmUnionAllRecordsets
/// is 1 and gmosmIntersectAllRecordsets is 2.
/// </summary>
[Guid("097133FB-9D72-11D5-9283-0000E22B9EF0")]
public enum OutputSchemaModeConstants
{
    gmosmFirstRecordset,
    gmosmUnionAllRecordsets,
    gmosmIntersectAllRecordsets
}

/// <summary>
/// Numbering starts at 1, so the four members are 1 to 4 and zero names no member. A value of 0
/// arriving from COM matches none of the named constants.
/// </summary>
public enum PropertyChangeTypeConstants
{
    /// <summary>
    /// Later members count up from here: gmpctValue is 2, gmpctAppended is 3 and gmpctRemoved is 4.
    /// </summary>
    gmpctName = 1,
    gmpctValue,
    gmpctAppended,
    gmpctRemoved
}

/// <summary>
/// Creatable collection coclass. Because it implements IEnumerable, a foreach over it calls
/// GetEnumerator.
/// </summary>
[ComImport()]
[ClassInterface(ClassInterfaceType.None)]
[TypeLibType(TypeLibTypeFlags.FCanCreate)]
[Guid("9D9788E0-CDF0-11CF-B631-080036730002")]
public class QueriesClass : _DGMQueries, Queries, IEnumerable
{
    /// <summary>
    /// DispId -4 is the standard DISPID_NEWENUM. The custom marshaler wraps the COM object's
    /// IEnumVARIANT enumerator as a .NET IEnumerator.
    /// </summary>
    [MethodImpl(MethodImplOptions.InternalCall)]
    [TypeLibFunc(TypeLibFuncFlags.FHidden)]
    [DispId(-4)]
    [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
    public virtual extern IEnumerator GetEnumerator();
    /// <summary>
    /// Append takes a Query interface pointer. Remove takes its index as a VARIANT, so the COM side
    /// decides which index types it accepts.
    /// </summary>
    [MethodImpl(MethodImplOptions.InternalCall)]
    [DispId(1610743811)]
    public virtual extern void Append([In, MarshalAs(UnmanagedType.Interface)] Query pQuery);
    [MethodImpl(MethodImplOptions.InternalCall)]
    [DispId(1610743812)]
    public virtual extern void Remove([In, MarshalAs(UnmanagedType.Struct)] object index);
}

/// <summary>
/// Same shape as QueriesClass, but its Append takes QueryFolder items.
/// </summary>
[Guid("7BD2C6F1-4324-11D0-AB67-08003601B92F")]
[ComImport()]
[ClassInterface(ClassInterfaceType.None)]
[TypeLibType(TypeLibTypeFlags.FCanCreate)]
public class QueryFoldersClass : _DGMQueryFolders, QueryFolders, IEnumerable
{
    [MethodImpl(MethodImplOptions.InternalCall)]
    [DispId(-4)]
    [TypeLibFunc(TypeLibFuncFlags.FHidden)]
    [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
    public virtual extern IEnumerator GetEnumerator();
    /// <summary>
    /// Append takes a QueryFolder interface pointer and Remove takes a VARIANT index, using the
    /// same DispIds as Append and Remove on QueriesClass.
    /// </summary>
    [MethodImpl(MethodImplOptions.InternalCall)]
    [DispId(1610743811)]
    public virtual extern void Append([In, MarshalAs(UnmanagedType.Interface)] QueryFolder pQueryFolder);
    [MethodImpl(MethodImplOptions.InternalCall)]
    [DispId(1610743812)]
    public virtual extern void Remove([In, MarshalAs(UnmanagedType.Struct)] object index);
}
