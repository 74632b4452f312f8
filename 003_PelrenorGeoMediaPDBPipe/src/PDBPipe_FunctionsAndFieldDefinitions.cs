/*
 * Declares COM interop wrappers for function parameters, functional attributes, field definitions
 * and a filtering record iterator, plus constants copied from a type library. Each ComImport class
 * has no managed body. Constructing one with new makes the runtime create the native object
 * registered under its GuidAttribute, and every extern member is forwarded to that object through
 * the interfaces the class lists. Collection classes expose the COM _NewEnum member as
 * GetEnumerator so foreach can walk them. The enum and the abstract constant classes only hold
 * numbers and strings that must match the native library exactly.
 */
namespace Pelrenor.GeoMedia.PDBPipe
{
  using System;
  using System.Runtime.InteropServices;
  
  /// <summary>
  /// COM-imported parameter collection whose only own member is its enumerator. If no class is
  /// registered under this GUID, constructing it fails with a COMException at the new expression,
  /// before any member is called.
  /// </summary>
  [System.Runtime.InteropServices.GuidAttribute("614A001D-6F72-6C73-6176-4A61686F6461")]
  [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
  [System.Runtime.InteropServices.ComImportAttribute()]
  public class FunctionParametersClass : _FunctionParameters, FunctionParameters, System.Collections.IEnumerable
  {
    /// <summary>
    /// DispId -4 is the standard DISPID_NEWENUM slot. The custom marshaler wraps the IEnumVARIANT
    /// the native object returns in a managed IEnumerator, which is what makes foreach over this
    /// class work; each element arrives as object and must be cast.
    /// </summary>
    [System.Runtime.InteropServices.DispIdAttribute(-4)]
    [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, Custo" +
        "mMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50" +
        "a3a")]
    [System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FHidden)]
    [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
    public virtual extern System.Collections.IEnumerator GetEnumerator();
  }
}

namespace Pelrenor.GeoMedia.PDBPipe
{
  using System;
  using System.Runtime.InteropServices;
  
  /// <summary>
  /// TypeLibType 2 is FCanCreate, so the type library marks this coclass as creatable. Because it
  /// also lists the callback interface, the same object answers CanHandleFunction and
  /// ValidateChanges calls made through that interface.
  /// </summary>
  [System.Runtime.InteropServices.TypeLibTypeAttribute(((System.Int16)(2)))]
  [System.Runtime.InteropServices.GuidAttribute("395EE351-0120-11D5-A3B6-080036872004")]
  [System.Runtime.InteropServices.ComImportAttribute()]
  [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
  public class FunctionalAttributesClass : DGMFunctionalAttributes, FunctionalAttributes, IGMFunctionalAttributeCallback, System.Collections.IEnumerable
  {
    /// <summary>
    /// Same DISPID_NEWENUM enumerator as the parameter collection, with each element handed back as
    /// object.
    /// </summary>
    [System.Runtime.InteropServices.DispIdAttribute(-4)]
    [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, Custo" +
        "mMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50" +
        "a3a")]
    [System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FHidden)]
    [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
    public virtual extern System.Collections.IEnumerator GetEnumerator();
    /// <summary>
    /// The attribute crosses as an interface pointer. A COM-backed object is passed through as is,
    /// and a managed implementation is first wrapped by the runtime in a COM-callable wrapper.
    /// </summary>
    [System.Runtime.InteropServices.DispIdAttribute(4)]
    [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
    public virtual extern void Append([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] FunctionalAttribute pFunctionalAttribute);
    /// <summary>
    /// Removal is by integer position, not by object. The signature does not preserve HRESULTs, so
    /// any failure the native method reports is thrown by the runtime as an exception instead of
    /// being returned.
    /// </summary>
    [System.Runtime.InteropServices.DispIdAttribute(5)]
    [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
    public virtual extern void Remove([System.Runtime.InteropServices.In()] int lIndex);
    /// <summary>
    /// Hidden callback member that takes an attribute plus its expression as a BSTR and returns the
    /// native retval as int. A failing HRESULT becomes an exception, so this return value is only
    /// seen on success.
    /// </summary>
    [System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FHidden)]
    [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
    public virtual extern int CanHandleFunction([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] FunctionalAttribute pDGMFunctionalAttribute, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string bstrExpression);
    /// <summary>
    /// Hidden callback member with no arguments or result. From managed code, its only observable
    /// outcome is a normal return or an exception carrying the native HRESULT.
    /// </summary>
    [System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FHidden)]
    [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
    public virtual extern void ValidateChanges();
  }
  
  /// <summary>
  /// This enum carries its own typelib GUID. It has no member for zero, so
  /// default(FieldListModeConstants) or an unset field holds 0, which matches neither named mode.
  /// </summary>
  [System.Runtime.InteropServices.GuidAttribute("097133AF-9D72-11D5-9283-0000E22B9EF0")]
  public enum FieldListModeConstants
  {
    
    /// <summary>
    /// Only the number crosses the COM boundary, so these values must stay equal to the typelib's;
    /// renumbering them changes what the native side receives.
    /// </summary>
    gmsppExcludeFields = 1,
    
    gmsppIncludeFields = 2,
  }

  /// <summary>
  /// Creatable field-definition collection that is addressed by input name. Add, Delete and Move
  /// all take that name as a BSTR instead of a numeric index.
  /// </summary>
  [System.Runtime.InteropServices.TypeLibTypeAttribute(((System.Int16)(2)))]
  [System.Runtime.InteropServices.GuidAttribute("BA359917-A152-43B4-AE25-EE3BDC4BC078")]
  [System.Runtime.InteropServices.ComImportAttribute()]
  [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
  public class FieldDefinitionsClass : DGMFieldDefinitions, FieldDefinitions, System.Collections.IEnumerable
  {
    /// <summary>
    /// DISPID_NEWENUM enumerator, converted by the custom marshaler into a managed IEnumerator over
    /// object elements.
    /// </summary>
    [System.Runtime.InteropServices.DispIdAttribute(-4)]
    [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, Custo" +
        "mMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50" +
        "a3a")]
    [System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FHidden)]
    [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
    public virtual extern System.Collections.IEnumerator GetEnumerator();
    /// <summary>
    /// Returns the definition as a runtime-callable wrapper around the native object the call
    /// produced, not as a managed copy.
    /// </summary>
    [System.Runtime.InteropServices.DispIdAttribute(2)]
    [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
    [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
    public virtual extern FieldDefinition Add([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string bstrInputName);
    /// <summary>
    /// Deletes by the same input name that Add takes. A failing HRESULT surfaces as an exception.
    /// </summary>
    [System.Runtime.InteropServices.DispIdAttribute(3)]
    [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
    public virtual extern void Delete([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string bstrInputName);
    /// <summary>
    /// Both position arguments are optional VARIANTs. When a C# caller omits one, the compiler
    /// passes Type.Missing, which marshals as VT_ERROR with DISP_E_PARAMNOTFOUND, the COM
    /// convention for an absent argument. An explicit null instead marshals as an empty VARIANT,
    /// which the native side sees as a different value.
    /// </summary>
    [System.Runtime.InteropServices.DispIdAttribute(4)]
    [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
    public virtual extern void Move([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string bstrInputName, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Optional()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object vBeforeIndex, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Optional()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object vAfterIndex);
  }
  
  /// <summary>
  /// Dual COM interface for a filtered, sortable record cursor. TypeLibType 4368 combines
  /// FDispatchable, FOleAutomation and FHidden. With no InterfaceType attribute the runtime treats
  /// it as dual, so early-bound calls go through vtable slots laid out in declaration order.
  /// Reordering, inserting or removing a member misaligns every later call even though the DispIds
  /// stay correct.
  /// </summary>
  [System.Runtime.InteropServices.ComImportAttribute()]
  [System.Runtime.InteropServices.TypeLibTypeAttribute(((System.Int16)(4368)))]
  [System.Runtime.InteropServices.GuidAttribute("09713386-9D72-11D5-9283-0000E22B9EF0")]
  public interface FilterIterator
  {
    
    /// <summary>
    /// Read-write BSTR property. Its getter and setter take two consecutive vtable slots in the
    /// order written, get before set.
    /// </summary>
    [System.Runtime.InteropServices.DispIdAttribute(1)]
    string GeometryFieldName
    {
      [System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FHidden)]
      [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
      [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
      get;
      // The In attribute marks the string as input only, so nothing the native side writes flows
      // back into the managed argument.
      [System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FHidden)]
      [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
      [param: System.Runtime.InteropServices.In()]
      [param: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
      set;
    }
    
    /// <summary>
    /// UnmanagedType.Struct on an object means the value crosses as a VARIANT. The caller receives
    /// whatever boxed type or COM object the native code stored and has to test or cast it.
    /// </summary>
    [System.Runtime.InteropServices.DispIdAttribute(2)]
    object RangeOfAllGeometry
    {
      [System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FHidden)]
      [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
      [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)]
      get;
    }
    
    /// <summary>
    /// Unlike the other two ranges this one is writable. The assigned value is packed into a
    /// VARIANT, so the managed side accepts any value the marshaler can box; what the native code
    /// accepts is decided there.
    /// </summary>
    [System.Runtime.InteropServices.DispIdAttribute(3)]
    object RangeOfSpatialFilter
    {
      [System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FHidden)]
      [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
      [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)]
      get;
      [System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FHidden)]
      [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
      [param: System.Runtime.InteropServices.In()]
      [param: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)]
      set;
    }
    
    /// <summary>
    /// Read-only VARIANT with no setter, shaped like RangeOfAllGeometry.
    /// </summary>
    [System.Runtime.InteropServices.DispIdAttribute(4)]
    object RangeOfCurrentGeometry
    {
      [System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FHidden)]
      [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
      [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)]
      get;
    }
    
    /// <summary>
    /// The filter text and its argument values are separate properties. The string goes here as a
    /// BSTR, and the values go in AttributeFilterArguments as a VARIANT.
    /// </summary>
    [System.Runtime.InteropServices.DispIdAttribute(5)]
    string AttributeFilter
    {
      [System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FHidden)]
      [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
      [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
      get;
      [System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FHidden)]
      [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
      [param: System.Runtime.InteropServices.In()]
      [param: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
      set;
    }
    
    /// <summary>
    /// Set through a VARIANT, so assigning an object[] marshals it as a SAFEARRAY of VARIANTs, and
    /// a single value is sent as a scalar VARIANT.
    /// </summary>
    [System.Runtime.InteropServices.DispIdAttribute(6)]
    object AttributeFilterArguments
    {
      [System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FHidden)]
      [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
      [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)]
      get;
      [System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FHidden)]
      [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
      [param: System.Runtime.InteropServices.In()]
      [param: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)]
      set;
    }
    
    /// <summary>
    /// There is no setter, so sort order can only be changed by working with the returned SortKeys
    /// object, not by assigning a new one.
    /// </summary>
    [System.Runtime.InteropServices.DispIdAttribute(7)]
    SortKeys SortKeys
    {
      [System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FHidden)]
      [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
      [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
      get;
    }
    
    /// <summary>
    /// BOF and EOF are read-only. Under default COM interop marshaling, a bool on this interface
    /// crosses as a VARIANT_BOOL.
    /// </summary>
    [System.Runtime.InteropServices.DispIdAttribute(8)]
    bool BOF
    {
      [System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FHidden)]
      [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
      get;
    }
    
    [System.Runtime.InteropServices.DispIdAttribute(9)]
    bool EOF
    {
      [System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FHidden)]
      [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
      get;
    }
    
    /// <summary>
    /// Read-only 32-bit count, so a count above int.MaxValue cannot be represented in this
    /// signature.
    /// </summary>
    [System.Runtime.InteropServices.DispIdAttribute(10)]
    int RecordCount
    {
      [System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FHidden)]
      [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
      get;
    }
    
    /// <summary>
    /// The four Move methods carry no DispId. DispIds 11 to 14 go unused in this declaration.
    /// Early-bound calls pick these methods by vtable slot, so it is their position after
    /// RecordCount that must match the native interface.
    /// </summary>
    [System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FHidden)]
    [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
    void MoveFirst();
    
    [System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FHidden)]
    [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
    void MoveNext();
    
    /// <summary>
    /// MovePrevious and MoveLast allow travel backwards and to the end, with BOF as the flag paired
    /// with EOF.
    /// </summary>
    [System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FHidden)]
    [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
    void MovePrevious();
    
    [System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FHidden)]
    [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
    void MoveLast();
    
    /// <summary>
    /// ComAliasName records that this int is the typelib's RAWBOOKMARK typedef. On the managed side
    /// it is a plain int, so the marshaler checks nothing about the value assigned.
    /// </summary>
    [System.Runtime.InteropServices.ComAliasNameAttribute("Pelrenor.GeoMedia.PDBPipe.RAWBOOKMARK")]
    [System.Runtime.InteropServices.DispIdAttribute(15)]
    int RAWBOOKMARK
    {
      [System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FHidden)]
      [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
      [return: System.Runtime.InteropServices.ComAliasNameAttribute("Pelrenor.GeoMedia.PDBPipe.RAWBOOKMARK")]
      get;
      [System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FHidden)]
      [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
      [param: System.Runtime.InteropServices.In()]
      [param: System.Runtime.InteropServices.ComAliasNameAttribute("Pelrenor.GeoMedia.PDBPipe.RAWBOOKMARK")]
      set;
    }
    
    /// <summary>
    /// Read-only property that returns the GFields interface wrapper; its DispId 16 follows the
    /// bookmark's 15.
    /// </summary>
    [System.Runtime.InteropServices.DispIdAttribute(16)]
    GFields GFields
    {
      [System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FHidden)]
      [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
      [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
      get;
    }
  }

  /// <summary>
  /// Creatable pipe class (TypeLibType 2, FCanCreate). Apart from the interfaces it lists, it
  /// declares only the same two hidden callback members as the functional-attribute collection.
  /// </summary>
  [System.Runtime.InteropServices.TypeLibTypeAttribute(((System.Int16)(2)))]
  [System.Runtime.InteropServices.GuidAttribute("DC96BB92-F098-11D4-A3A4-080036872004")]
  [System.Runtime.InteropServices.ComImportAttribute()]
  [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
  public class FunctionalAttributesPipeClass : DGMFunctionalAttributesPipe, FunctionalAttributesPipe, IGMFunctionalAttributeCallback
  {
    /// <summary>
    /// Same signature and HRESULT-to-exception behaviour as the collection's CanHandleFunction.
    /// </summary>
    [System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FHidden)]
    [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
    public virtual extern int CanHandleFunction([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] FunctionalAttribute pDGMFunctionalAttribute, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string bstrExpression);
    [System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FHidden)]
    [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
    public virtual extern void ValidateChanges();
  }
  
  /// <summary>
  /// Abstract holder for a string constant copied from the type library. It is never instantiated,
  /// and the value is read as FunctionalAttributeConstants.NewLine.
  /// </summary>
  public abstract class FunctionalAttributeConstants
  {
    /// <summary>
    /// The literal escapes each backslash, so the value is four characters: backslash, r,
    /// backslash, n. It is not a carriage return and line feed, and comparing it with
    /// Environment.NewLine will not match. As a const, it is copied into calling assemblies at
    /// compile time, so changing it requires those assemblies to be rebuilt.
    /// </summary>
    [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
    public const string NewLine = "\\r\\n";
  }

  /// <summary>
  /// Creatable functional-attribute class (TypeLibType 2). Its item and cursor methods take no
  /// arguments and return nothing, so any data they work on must already be held inside the native
  /// object between calls.
  /// </summary>
  [System.Runtime.InteropServices.TypeLibTypeAttribute(((System.Int16)(2)))]
  [System.Runtime.InteropServices.GuidAttribute("395EE350-0120-11D5-A3B6-080036872004")]
  [System.Runtime.InteropServices.ComImportAttribute()]
  [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
  public class FunctionalAttributeClass : DGMFunctionalAttribute, FunctionalAttribute, IGMFunctionalAttributeCallback
  {
    /// <summary>
    /// This class fixes DispIds 10 to 14 and 17 to 20; ids 15 and 16 are not used here.
    /// </summary>
    [System.Runtime.InteropServices.DispIdAttribute(10)]
    [System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FHidden)]
    [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
    public virtual extern void MoveNext();
    [System.Runtime.InteropServices.DispIdAttribute(11)]
    [System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FHidden)]
    [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
    public virtual extern void Reset();
    [System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FHidden)]
    [System.Runtime.InteropServices.DispIdAttribute(12)]
    [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
    public virtual extern void Validate();
    [System.Runtime.InteropServices.DispIdAttribute(13)]
    [System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FHidden)]
    [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
    public virtual extern void BeginItems();
    [System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FHidden)]
    [System.Runtime.InteropServices.DispIdAttribute(14)]
    [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
    public virtual extern void ProcessItem();
    [System.Runtime.InteropServices.DispIdAttribute(17)]
    [System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FHidden)]
    [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
    public virtual extern void Close();
    /// <summary>
    /// pFields crosses as IDispatch, so any object passed must be exposable through IDispatch.
    /// bIsMultipleValues crosses as VARIANT_BOOL, and a null group name marshals as a null BSTR.
    /// </summary>
    [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
    [System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FHidden)]
    [System.Runtime.InteropServices.DispIdAttribute(18)]
    public virtual extern void BindInputFields([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.IDispatch)] object pFields, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string bstrGroupName, [System.Runtime.InteropServices.In()] bool bIsMultipleValues);
    [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
    [System.Runtime.InteropServices.DispIdAttribute(19)]
    [System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FHidden)]
    public virtual extern void UnbindAll();
    /// <summary>
    /// All argument values travel in one VARIANT, so several values have to be passed as a single
    /// array, which the marshaler turns into a SAFEARRAY.
    /// </summary>
    [System.Runtime.InteropServices.DispIdAttribute(20)]
    [System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FHidden)]
    [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
    public virtual extern void BindArguments([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object vArgumentValues);
    /// <summary>
    /// Third copy of the hidden callback pair; a failing HRESULT is thrown, never returned.
    /// </summary>
    [System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FHidden)]
    [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
    public virtual extern int CanHandleFunction([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] FunctionalAttribute pDGMFunctionalAttribute, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string bstrExpression);
    [System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FHidden)]
    [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
    public virtual extern void ValidateChanges();
  }
  
  /// <summary>
  /// COM-imported parameter class. DefaultMember "Value" tells reflection and late-bound callers to
  /// use the member named Value when the object is used without a member name; C# does not apply it
  /// to ordinary properties.
  /// </summary>
  [System.Runtime.InteropServices.GuidAttribute("614A001E-6F72-6C73-6176-4A61686F6461")]
  [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
  [System.Reflection.DefaultMemberAttribute("Value")]
  [System.Runtime.InteropServices.ComImportAttribute()]
  public class FunctionParameterClass : _FunctionParameter, FunctionParameter
  {
    /// <summary>
    /// MoveNext, Reset and Validate have DispIds 7 to 9 and are visible in the type library. Only
    /// DisableEvaluation, at DispId 10, is marked hidden.
    /// </summary>
    [System.Runtime.InteropServices.DispIdAttribute(7)]
    [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
    public virtual extern void MoveNext();
    [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
    [System.Runtime.InteropServices.DispIdAttribute(8)]
    public virtual extern void Reset();
    [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
    [System.Runtime.InteropServices.DispIdAttribute(9)]
    public virtual extern void Validate();
    [System.Runtime.InteropServices.DispIdAttribute(10)]
    [System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FHidden)]
    [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
    public virtual extern void DisableEvaluation();
  }

  /// <summary>
  /// TypeLibType 16 is FHidden. The constants are short to match the typelib's 16-bit values, and
  /// passing one where an int is expected widens it without loss.
  /// </summary>
  [System.Runtime.InteropServices.TypeLibTypeAttribute(((System.Int16)(16)))]
  public abstract class GCSBaseStorageConstants
  {
    
    /// <summary>
    /// The values 0, 1 and 2 are distinct, and only the number reaches the native code, so they
    /// must match the library exactly.
    /// </summary>
    [System.Runtime.InteropServices.TypeLibVarAttribute(System.Runtime.InteropServices.TypeLibVarFlags.FHidden)]
    public const short gdbbsProjected = 0;
    
    [System.Runtime.InteropServices.TypeLibVarAttribute(System.Runtime.InteropServices.TypeLibVarFlags.FHidden)]
    public const short gdbbsGeographic = 1;
    
    [System.Runtime.InteropServices.TypeLibVarAttribute(System.Runtime.InteropServices.TypeLibVarFlags.FHidden)]
    public const short gdbbsGeocentric = 2;
  }

  /// <summary>
  /// Two hidden short constants. Because the user-specified origin is 0, a short field left at its
  /// default already selects it.
  /// </summary>
  [System.Runtime.InteropServices.TypeLibTypeAttribute(((System.Int16)(16)))]
  public abstract class GCSChamberlinTrimetricConstants
  {
    
    [System.Runtime.InteropServices.TypeLibVarAttribute(System.Runtime.InteropServices.TypeLibVarFlags.FHidden)]
    public const short gdbctOriginUserSpecified = 0;
    
    /// <summary>
    /// Value 1 is the automatic origin, the only non-zero choice in this class.
    /// </summary>
    [System.Runtime.InteropServices.TypeLibVarAttribute(System.Runtime.InteropServices.TypeLibVarFlags.FHidden)]
    public const short gdbctOriginAutomatic = 1;
  }
}
