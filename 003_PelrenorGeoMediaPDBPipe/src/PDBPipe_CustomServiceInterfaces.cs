/*
 * Declares managed views of COM pipe, filter, field and property types so managed code can call
 * COM objects and be called back by them. Every member is an extern stub with no managed body. The
 * CLR forwards each call to the underlying COM object, either by DispId or by vtable slot. The two
 * coclass wrappers carry the same DispIds as the interfaces they list, and IAttributeFilterService
 * repeats its base interface's members. No state is kept here, so names, order, signatures and
 * DispIds must keep matching the COM type library, or calls reach the wrong entry point.
 */
namespace Pelrenor.GeoMedia.PDBPipe
{
    using System;
    using System.Collections;
    using System.Reflection;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// ComImport on a class means that constructing it asks COM to create the coclass with this
    /// GUID. ClassInterface value 0 (None) stops the CLR from generating a class interface, so
    /// callers reach the object only through its listed interfaces. The five methods reuse DispIds
    /// 6, 7, 8, 9 and 14 from IGMCustomFunctionPackage, so late-bound calls through either view
    /// resolve to the same COM members.
    /// </summary>
    [Guid("75AF7870-4EE9-11D5-A406-080036872004"), DefaultMember("Value"), ComImport, TypeLibType((short) 0x12), ClassInterface((short) 0)]
    public class GeometryFunctionsClass : IGMCustomFunctionPackage, GeometryFunctions
    {
        /// <summary>
        /// InternalCall with a runtime code type leaves the body to the CLR, which routes the call
        /// into COM. Managed logic cannot be added here; it belongs in a caller or wrapper.
        /// </summary>
        [DispId(6), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void MoveNext();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(7)]
        public virtual extern void Reset();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(8)]
        public virtual extern void Validate();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(9)]
        public virtual extern void Close();
        /// <summary>
        /// The result comes back as a VARIANT and surfaces as object, so callers must test and cast
        /// it themselves. The index crosses by value as a 32-bit int.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(14)]
        [return: MarshalAs(UnmanagedType.Struct)]
        public virtual extern object GetFunctionDefinition([In] int ActiveFunctionIndex);
    }

    /// <summary>
    /// Keys and values cross as VARIANTs (MarshalAs Struct), so managed callers pass them as object
    /// and unbox any results themselves.
    /// </summary>
    [ComImport, Guid("097133B2-9D72-11D5-9283-0000E22B9EF0"), TypeLibType((short) 0x12), ClassInterface((short) 0)]
    public class HashArrayClass : DGMHashArray, HashArray
    {
        [DispId(2), TypeLibFunc(0x40), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void SetAt([In, MarshalAs(UnmanagedType.Struct)] object vKey, [In, MarshalAs(UnmanagedType.Struct)] object vValue);
        [TypeLibFunc(0x40), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(3)]
        [return: MarshalAs(UnmanagedType.Struct)]
        public virtual extern object GetAt([In, MarshalAs(UnmanagedType.Struct)] object vKey);
        /// <summary>
        /// Lookup reports presence through its bool result and hands the value back through the out
        /// parameter, so a test and a read take one round trip. LookupKey tests presence only,
        /// while GetAt returns the value directly.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), TypeLibFunc(0x40), DispId(4)]
        public virtual extern bool Lookup([In, MarshalAs(UnmanagedType.Struct)] object vKey, [MarshalAs(UnmanagedType.Struct)] out object pvValue);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), TypeLibFunc(0x40), DispId(5)]
        public virtual extern bool LookupKey([In, MarshalAs(UnmanagedType.Struct)] object vKey);
        [TypeLibFunc(0x40), DispId(6), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void RemoveKey([In, MarshalAs(UnmanagedType.Struct)] object vKey);
        [DispId(7), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), TypeLibFunc(0x40)]
        public virtual extern void RemoveAll();
        /// <summary>
        /// Iteration is position based. GetFirst yields an int position, and GetNext takes that
        /// position together with key and value slots, all by ref, and writes all three back. A
        /// loop therefore keeps passing the same variables to each call. How the end is signalled
        /// is decided by the COM object, not by this signature.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), TypeLibFunc(0x40), DispId(8)]
        public virtual extern int GetFirst();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(9), TypeLibFunc(0x40)]
        public virtual extern void GetNext([In, Out] ref int plPosition, [In, Out, MarshalAs(UnmanagedType.Struct)] ref object pvKey, [In, Out, MarshalAs(UnmanagedType.Struct)] ref object pvValue);
    }

    /// <summary>
    /// Without an InterfaceType attribute the CLR treats this as a dual interface, so early-bound
    /// calls use declaration order and late-bound calls use DispIds. Its members repeat
    /// IGMCustomFilterService one for one, in the same order and with the same DispIds. COM interop
    /// builds a derived interface's vtable from its own declared members, so dropping or reordering
    /// these would shift every later slot.
    /// </summary>
    [Guid("5161EB30-D756-11D4-939F-0060973D48EE"), TypeLibType((short) 0x10D0), ComImport]
    public interface IAttributeFilterService : IGMCustomFilterService
    {
        /// <summary>
        /// DispIds run from 0x60020001 to 0x60020007 here exactly as in the base interface, and
        /// each must stay equal to its counterpart. The bool result marshals by default as a COM
        /// VARIANT_BOOL, not a one-byte boolean.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020001)]
        bool OnSave([In, MarshalAs(UnmanagedType.Interface)] ExtendedPropertySet pIExtendedPropertySet);
        [DispId(0x60020002), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void OnLoad([In, MarshalAs(UnmanagedType.Interface)] ExtendedPropertySet pIExtendedPropertySet);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020003)]
        void OnClose();
        [DispId(0x60020004), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void OnBeginCompletePass();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020005)]
        void OnEndCompletePass();
        [DispId(0x60020006), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void ValidateInputs([In, MarshalAs(UnmanagedType.Interface)] GRecordset pInputGRecordset);
        /// <summary>
        /// The record test receives the input recordset as an interface pointer and answers with a
        /// bool for each call.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020007)]
        bool EvaluateRecord([In, MarshalAs(UnmanagedType.Interface)] GRecordset pInputGRecordset);
    }

    /// <summary>
    /// InterfaceType 1 (InterfaceIsIUnknown) makes this a vtable-only interface with no IDispatch
    /// and no DispIds. AtEOF and RowDeleted therefore occupy the two slots after IUnknown's three,
    /// in this order.
    /// </summary>
    [ComImport, TypeLibType((short) 0x190), InterfaceType((short) 1), Guid("14F0B5D1-0B7B-11D1-8CBB-080036ADCA02")]
    public interface IBaseTableCallback
    {
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void AtEOF();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void RowDeleted();
    }

    /// <summary>
    /// Vtable-only like IBaseTableCallback: these seven methods map to consecutive slots in
    /// declaration order. Inserting, removing or swapping any one of them misroutes every call
    /// after it.
    /// </summary>
    [ComImport, TypeLibType((short) 0x190), Guid("91973090-4E6D-11D2-BF88-006008A495B4"), InterfaceType((short) 1)]
    public interface IFieldDelegateCallback
    {
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), TypeLibFunc(0x40)]
        void AddNew();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), TypeLibFunc(0x40)]
        void CancelUpdate();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), TypeLibFunc(0x40)]
        void Delete();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), TypeLibFunc(0x40)]
        void Edit();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), TypeLibFunc(0x40)]
        void Update();
        /// <summary>
        /// The field index is a 16-bit short, so C# callers holding an int need an explicit cast,
        /// and values above 32767 cannot be expressed.
        /// </summary>
        [TypeLibFunc(0x40), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void SetRow([In] short shFieldIndex);
        /// <summary>
        /// The extension name crosses as a BSTR, and the result comes back as an IDispatch pointer,
        /// so on the managed side it is an object used through late binding.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), TypeLibFunc(0x40)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        object GetExtension([In, MarshalAs(UnmanagedType.BStr)] string bstrExtensionName);
    }

    /// <summary>
    /// Another vtable-only callback, with eight methods in slot order. PopulateField receives the
    /// GField being added, and RecordsetLoaded receives the AddFieldsPipe as a plain interface
    /// pointer.
    /// </summary>
    [ComImport, TypeLibType((short) 0x190), Guid("690891D0-271D-11D1-9757-006097383113"), InterfaceType((short) 1)]
    public interface IFieldProviderCallback
    {
        [TypeLibFunc(0x40), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void SetupRecordset();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), TypeLibFunc(0x40)]
        void PopulateField([In, MarshalAs(UnmanagedType.Interface)] GField AddedField);
        [TypeLibFunc(0x40), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void ValidatePropertySet();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), TypeLibFunc(0x40)]
        void RecordsetClosed();
        [TypeLibFunc(0x40), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void RecordsetUpdateCalled();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), TypeLibFunc(0x40)]
        void RecordsetLoaded([In, MarshalAs(UnmanagedType.Interface)] AddFieldsPipe AddFieldsPipe);
        [TypeLibFunc(0x40), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void BeginCompletePass();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), TypeLibFunc(0x40)]
        void EndCompletePass();
    }

    /// <summary>
    /// No InterfaceType attribute, so this is treated as dual. ShowPlan is a read-only property
    /// with DispId 1 that returns a VARIANT.
    /// </summary>
    [ComImport, TypeLibType((short) 0x1110), Guid("097133DE-9D72-11D5-9283-0000E22B9EF0")]
    public interface IFilterIterator
    {
        [DispId(1)]
        object ShowPlan { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), TypeLibFunc(0x40)] [return: MarshalAs(UnmanagedType.Struct)] get; }
        /// <summary>
        /// Both arguments are [In, Out] by ref. The caller's count and time are sent to COM, and
        /// the COM side may overwrite them. Because they are ref, C# requires both to be assigned
        /// before the call.
        /// </summary>
        [TypeLibFunc(0x40), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void MeasureCost([In, Out] ref int plCount, [In, Out] ref double pdTime);
    }

    [ComImport, Guid("1D534CF3-10C3-11D4-8084-006008A495B4"), TypeLibType((short) 0x10C0)]
    public interface IGMCustomField
    {
        /// <summary>
        /// The name crosses as a BSTR and the type as a 16-bit short. The last two parameters are
        /// Optional VARIANTs, so a C# caller may omit them. The compiler then supplies
        /// Missing.Value, which COM receives as an absent argument.
        /// </summary>
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(0x60020000), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        GField CreateField([In, MarshalAs(UnmanagedType.BStr)] string bstrName, [In] short shType, [In, Optional, MarshalAs(UnmanagedType.Struct)] object vSubtype, [Optional, MarshalAs(UnmanagedType.Struct), In] object vCoordinateSystemExtension);
    }

    /// <summary>
    /// SetupFields passes the service both recordsets and an IGMCustomField, whose CreateField is
    /// the means declared here for producing a GField. PopulateField later passes both recordsets
    /// again together with the GField to fill.
    /// </summary>
    [ComImport, TypeLibType((short) 0x10C0), Guid("1D534CF6-10C3-11D4-8084-006008A495B4")]
    public interface IGMCustomFieldsService
    {
        /// <summary>
        /// The read-only ProgID property holds DispId 0x60020000 on both the property and its
        /// getter. The methods then number from 0x60020001, the same scheme the filter services
        /// use.
        /// </summary>
        [DispId(0x60020000)]
        string ProgID { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] [return: MarshalAs(UnmanagedType.BStr)] [DispId(0x60020000)] get; }
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020001)]
        bool OnSave([In, MarshalAs(UnmanagedType.Interface)] ExtendedPropertySet pIExtendedPropertySet);
        [DispId(0x60020002), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void OnLoad([In, MarshalAs(UnmanagedType.Interface)] ExtendedPropertySet pIExtendedPropertySet);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020003)]
        void OnClose();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020004)]
        void ValidateInputs([In, MarshalAs(UnmanagedType.Interface)] GRecordset pGRecordset);
        [DispId(0x60020005), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void SetupFields([In, MarshalAs(UnmanagedType.Interface)] GRecordset pInputGRecordset, [In, MarshalAs(UnmanagedType.Interface)] GRecordset pOutputRecordset, [MarshalAs(UnmanagedType.Interface), In] IGMCustomField pIGMCustomField);
        [DispId(0x60020006), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void PopulateField([In, MarshalAs(UnmanagedType.Interface)] GRecordset pInputGRecordset, [MarshalAs(UnmanagedType.Interface), In] GRecordset pOutputRecordset, [In, MarshalAs(UnmanagedType.Interface)] GField pAddedGField);
    }

    [TypeLibType((short) 0x10D0), Guid("E8E18173-95FE-11D3-A2E1-006097383113"), DefaultMember("CustomFilterService"), ComImport]
    public interface IGMCustomFilterPipe
    {
        /// <summary>
        /// The bookmarks travel as one VARIANT, so their form is agreed with the COM side rather
        /// than fixed by this signature.
        /// </summary>
        [DispId(10), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), TypeLibFunc(0x40)]
        void SetInitialBookmarks([In, MarshalAs(UnmanagedType.Struct)] object vBookmarks);
    }

    /// <summary>
    /// Base of IAttributeFilterService. Any change to a signature, order or DispId here has to be
    /// mirrored there, because that interface redeclares every member.
    /// </summary>
    [ComImport, TypeLibType((short) 0x10C0), Guid("E8E18171-95FE-11D3-A2E1-006097383113")]
    public interface IGMCustomFilterService
    {
        [DispId(0x60020001), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        bool OnSave([In, MarshalAs(UnmanagedType.Interface)] ExtendedPropertySet pIExtendedPropertySet);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020002)]
        void OnLoad([In, MarshalAs(UnmanagedType.Interface)] ExtendedPropertySet pIExtendedPropertySet);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020003)]
        void OnClose();
        [DispId(0x60020004), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void OnBeginCompletePass();
        [DispId(0x60020005), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void OnEndCompletePass();
        [DispId(0x60020006), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void ValidateInputs([In, MarshalAs(UnmanagedType.Interface)] GRecordset pInputGRecordset);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020007)]
        bool EvaluateRecord([In, MarshalAs(UnmanagedType.Interface)] GRecordset pInputGRecordset);
    }

    /// <summary>
    /// The DispIds here (6 to 9, then 14) need not be contiguous, because dispatch looks members up
    /// by number. The declaration order still fixes the vtable used by early-bound calls.
    /// </summary>
    [DefaultMember("Value"), TypeLibType((short) 0x10C0), ComImport, Guid("53B99984-E7E7-11D4-A39A-080036872004")]
    public interface IGMCustomFunctionPackage
    {
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(6)]
        void MoveNext();
        [DispId(7), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Reset();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(8)]
        void Validate();
        [DispId(9), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Close();
        [DispId(14), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Struct)]
        object GetFunctionDefinition([In] int ActiveFunctionIndex);
    }

    /// <summary>
    /// Vtable-only with a single slot after IUnknown. OnLoad takes the pipe as an IDispatch
    /// pointer, so the receiver sees it only through late binding.
    /// </summary>
    [TypeLibType((short) 0x190), InterfaceType((short) 1), Guid("0EA687D0-1D6A-11D5-8127-0800366B0904"), ComImport]
    public interface IGMCustomPipeWrapper
    {
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void OnLoad([MarshalAs(UnmanagedType.IDispatch), In] object pCustomPipe);
    }

    [ComImport, TypeLibType((short) 0x190), InterfaceType((short) 1), Guid("097133AB-9D72-11D5-9283-0000E22B9EF0")]
    public interface IGMFunctionalAttributeCallback
    {
        /// <summary>
        /// Takes the functional attribute as an interface pointer and the expression text as a
        /// BSTR, and returns a 32-bit int whose meaning is set by the implementer.
        /// </summary>
        [TypeLibFunc(0x40), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        int CanHandleFunction([In, MarshalAs(UnmanagedType.Interface)] FunctionalAttribute pDGMFunctionalAttribute, [In, MarshalAs(UnmanagedType.BStr)] string bstrExpression);
        [TypeLibFunc(0x40), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void ValidateChanges();
    }

    /// <summary>
    /// A dual interface that extends ExtendedPropertySet and IEnumerable. It adds lookups by
    /// property name, Append and Remove, and a COM enumerator.
    /// </summary>
    [ComImport, Guid("1FB5933B-0D14-405D-8DAD-67EE2CCA71A9"), TypeLibType((short) 0x1050)]
    public interface IGMProperties : ExtendedPropertySet, IEnumerable
    {
        [DispId(0x60020000), TypeLibFunc(0x40), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Struct)]
        object GetValue([In, MarshalAs(UnmanagedType.BStr)] string PropertyName);
        /// <summary>
        /// Values pass as VARIANTs keyed by a BSTR name. SetValue reports back through an int
        /// rather than a bool.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020001), TypeLibFunc(0x40)]
        int SetValue([In, MarshalAs(UnmanagedType.BStr)] string PropertyName, [MarshalAs(UnmanagedType.Struct), In] object Value);
        [DispId(0x60030002), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Append([MarshalAs(UnmanagedType.Interface), In] GMProperty pProperty);
        /// <summary>
        /// Remove takes its index as a VARIANT, so the same parameter can carry whatever key kinds
        /// the COM side accepts. It returns a GMProperty interface pointer.
        /// </summary>
        [DispId(0x60030003), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        GMProperty Remove([MarshalAs(UnmanagedType.Struct), In] object index);
        /// <summary>
        /// DispId -4 is DISPID_NEWENUM, the standard COM enumerator member. The custom marshaler
        /// wraps the returned IEnumVARIANT in a managed IEnumerator, which lets foreach walk the
        /// properties. The marshaler is named by a full assembly-qualified string, so that exact
        /// assembly must be loadable at run time.
        /// </summary>
        [TypeLibFunc(0x40), DispId(-4), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        IEnumerator GetEnumerator();
    }
}
