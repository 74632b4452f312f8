/*
 * Declares .NET bindings for COM types so managed code can create and call a native data-pipe
 * library through runtime interop instead of managed implementations. The classes marked ComImport
 * with a Guid are creatable COM coclasses, and the interfaces give the vtable and dispatch layout
 * used to call into those objects. Strings cross as BSTR, object parameters as VARIANT, and
 * interface parameters as COM interface pointers, according to each MarshalAs. In
 * CustomSourceProvider, a provider receives a CustomSourceObjectFactory in SetupRecordset and gets
 * recordsets and fields back from it through out parameters.
 */
namespace Pelrenor.GeoMedia.PDBPipe
{
    using System;
    using System.Runtime.InteropServices;
    using System.Runtime.CompilerServices;
    using System.Reflection;

    /// <summary>
    /// TypeLibType 2 is the creatable flag, so constructing this class with new has the runtime
    /// create the COM object registered under this Guid; ClassInterface 0 means no managed class
    /// interface is generated for it.
    /// </summary>
    [TypeLibType((short) 2)]
    [Guid("1d534cf0-10c3-11d4-8084-006008a495b4")]
    [ClassInterface((short) 0)]
    [ComImport]
    public class CustomFieldsPipeClass : IGMCustomFieldsPipe, CustomFieldsPipe, IGMCustomField
    {
        /// <summary>
        /// The runtime forwards this extern call to the COM object. The two Optional VARIANT
        /// parameters may be left out by C# callers of ComImport types, and Type.Missing is then
        /// passed in their place.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern GField CreateField([In, MarshalAs(UnmanagedType.BStr)] string bstrName, [In] short shType, [Optional, In, MarshalAs(UnmanagedType.Struct)] object vSubtype, [Optional, In, MarshalAs(UnmanagedType.Struct)] object vCoordinateSystemExtension);
    }
    /// <summary>
    /// DefaultMember gives the name that late-bound callers use when they invoke the object without
    /// naming a member.
    /// </summary>
    [ComImport]
    [ClassInterface((short) 0)]
    [TypeLibType((short) 2)]
    [Guid("e8e18172-95fe-11d3-a2e1-006097383113")]
    [DefaultMember("CustomFilterService")]
    public class CustomFilterPipeClass : IGMCustomFilterPipe, CustomFilterPipe
    {
        /// <summary>
        /// TypeLibFunc 0x40 is the hidden flag, so type-library browsers hide this method, but it
        /// can still be called. The bookmarks arrive as a single VARIANT, so any array of them is
        /// packed inside it.
        /// </summary>
        [TypeLibFunc((short) 0x40), MethodImpl(MethodImplOptions.InternalCall), DispId(10)]
        public virtual extern void SetInitialBookmarks([In, MarshalAs(UnmanagedType.Struct)] object vBookmarks);
    }
    /// <summary>
    /// 0x12 adds the hidden flag to the creatable flag. The class implements
    /// DGMCustomFunctionsService, and its five extern methods follow the signatures declared on
    /// that interface further down.
    /// </summary>
    [ComImport]
    [TypeLibType((short) 0x12)]
    [ClassInterface((short) 0)]
    [Guid("09713390-9d72-11d5-9283-0000e22b9ef0")]
    public class CustomFunctionsServiceClass : DGMCustomFunctionsService, CustomFunctionsService
    {
        /// <summary>
        /// The ProgID is passed as a BSTR and there is no return value, so any failure reaches the
        /// caller only as an exception mapped from the COM HRESULT.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), TypeLibFunc((short) 0x40)]
        public virtual extern void RegisterCustomFunctionPackage([In, MarshalAs(UnmanagedType.BStr)] string ProgID);
        [MethodImpl(MethodImplOptions.InternalCall), TypeLibFunc((short) 0x40)]
        [return: MarshalAs(UnmanagedType.Struct)]
        public virtual extern object Category([In] int lCategoryIndex);
        /// <summary>
        /// Both indexes are plain 32-bit integers, and the result comes back as a VARIANT whose
        /// contents are decided by the COM server.
        /// </summary>
        [return: MarshalAs(UnmanagedType.Struct)]
        [MethodImpl(MethodImplOptions.InternalCall), TypeLibFunc((short) 0x40)]
        public virtual extern object GetFunctionInfo([In] int lCategoryIndex, [In] int lFunctionInfoIndex);
        /// <summary>
        /// This is the only method here without the hidden flag, so it is the one browsers list. It
        /// maps one BSTR to another.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string GetFunctionNameByEnglishFullName([In, MarshalAs(UnmanagedType.BStr)] string bstrEnglishFullName);
        /// <summary>
        /// Takes a FunctionalAttribute interface pointer; the caller keeps its own reference, and
        /// COM reference counting governs the object's lifetime.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), TypeLibFunc((short) 0x40)]
        public virtual extern void SetMCUFunctions([In, MarshalAs(UnmanagedType.Interface)] FunctionalAttribute pDGMFunctionalAttribute);
    }
    
    
    /// <summary>
    /// Has no Guid coclass, so instances come from native code, for example the factory handed to
    /// CustomSourceProvider.SetupRecordset.
    /// </summary>
    [Guid("ac801a00-c751-11d2-bfb0-006097ca42de"), ComImport, TypeLibType((short) 0x10d0)]
    public interface CustomSourceObjectFactory
    {
        /// <summary>
        /// Returns its result through an out interface pointer instead of a return value, so
        /// callers must use the out variable; the four inputs set bookmarkable, name, type and
        /// updatable.
        /// </summary>
        [DispId(0x60020000), MethodImpl(MethodImplOptions.InternalCall)]
        void CreateGRecordset([In] bool Bookmarkable, [In, MarshalAs(UnmanagedType.BStr)] string Name, [In] short Type, [In] bool Updatable, [MarshalAs(UnmanagedType.Interface)] out GRecordset Recordset);
        /// <summary>
        /// Like CreateGRecordset, the new GField comes back as an out parameter; the three source
        /// strings are each marshaled as BSTR.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60020001)]
        void CreateGField([In] int CollatingOrder, [In] bool DataUpdatable, [In, MarshalAs(UnmanagedType.BStr)] string SourceDatabase, [In, MarshalAs(UnmanagedType.BStr)] string SourceTable, [In, MarshalAs(UnmanagedType.BStr)] string SourceField, [MarshalAs(UnmanagedType.Interface)] out GField Field);
    }
    
    
    /// <summary>
    /// Every accessor of a property shares that property's DispId, so late-bound get and set of
    /// ProviderProgID both use 0x60020000.
    /// </summary>
    [ComImport, TypeLibType((short) 0x10d0), Guid("930b0dd2-b566-11d2-bfac-006097ca42de")]
    public interface CustomSourcePipe
    {
        /// <summary>
        /// ProviderProgID is read and written as a BSTR string.
        /// </summary>
        [DispId(0x60020000)]
        string ProviderProgID { [return: MarshalAs(UnmanagedType.BStr)]
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60020000)]
        get; [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60020000)]
        [param: In, MarshalAs(UnmanagedType.BStr)]
        set; }
        /// <summary>
        /// Definition is a VARIANT in both directions, so any value that fits in a VARIANT can be
        /// stored.
        /// </summary>
        [DispId(0x60020002)]
        object Definition { [return: MarshalAs(UnmanagedType.Struct)]
        [DispId(0x60020002), MethodImpl(MethodImplOptions.InternalCall)]
        get; [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60020002)]
        [param: In, MarshalAs(UnmanagedType.Struct)]
        set; }
        /// <summary>
        /// OutputRecordset has only a getter, so callers cannot replace the recordset through this
        /// interface.
        /// </summary>
        [DispId(0x60020004)]
        GRecordset OutputRecordset { [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(0x60020004), MethodImpl(MethodImplOptions.InternalCall)]
        get; }
    }
    
    
    /// <summary>
    /// Describes a cursor over records: position flags, movement methods, field read and write
    /// methods, and edit-mode calls.
    /// </summary>
    [ComImport, Guid("e0519b11-c059-11d2-bfae-006097ca42de"), TypeLibType((short) 0x10d0)]
    public interface CustomSourceProvider
    {
        /// <summary>
        /// Bookmark and LastModified come back as managed Array objects, marshaled from SAFEARRAYs,
        /// and are not VARIANTs.
        /// </summary>
        [DispId(0x60020000)]
        Array Bookmark { [DispId(0x60020000), MethodImpl(MethodImplOptions.InternalCall)]
        get; }
        [DispId(0x60020001)]
        bool EOF { [DispId(0x60020001), MethodImpl(MethodImplOptions.InternalCall)]
        get; }
        [DispId(0x60020002)]
        bool BOF { [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60020002)]
        get; }
        [DispId(0x60020003)]
        int RecordCount { [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60020003)]
        get; }
        [DispId(0x60020004)]
        Array LastModified { [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60020004)]
        get; }
        /// <summary>
        /// Both arguments are inputs: a factory interface pointer the provider can use to build
        /// GRecordset and GField objects, and the definition VARIANT.
        /// </summary>
        [DispId(0x60020005), MethodImpl(MethodImplOptions.InternalCall)]
        void SetupRecordset([In, MarshalAs(UnmanagedType.Interface)] CustomSourceObjectFactory Factory, [In, MarshalAs(UnmanagedType.Struct)] object Definition);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60020006)]
        void MoveFirst();
        [DispId(0x60020007), MethodImpl(MethodImplOptions.InternalCall)]
        void MoveLast();
        /// <summary>
        /// Rows is a signed int, so a negative value is a legal argument; StartBookmark may be left
        /// out, which passes Type.Missing.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60020008)]
        void Move([In] int Rows, [Optional, In, MarshalAs(UnmanagedType.Struct)] object StartBookmark);
        /// <summary>
        /// Values come back through an out VARIANT rather than a return value; GetFieldSize uses
        /// the same out-parameter pattern for an int.
        /// </summary>
        [DispId(0x60020009), MethodImpl(MethodImplOptions.InternalCall)]
        void GetFieldValue([In, MarshalAs(UnmanagedType.Interface)] GField Field, [MarshalAs(UnmanagedType.Struct)] out object pValue);
        [DispId(0x6002000a), MethodImpl(MethodImplOptions.InternalCall)]
        void GetFieldSize([In, MarshalAs(UnmanagedType.Interface)] GField Field, out int pSize);
        /// <summary>
        /// Offset and Bytes are caller-supplied ints, and the chunk returns as an out VARIANT.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6002000b)]
        void GetFieldChunk([In, MarshalAs(UnmanagedType.Interface)] GField Field, [In] int Offset, [In] int Bytes, [MarshalAs(UnmanagedType.Struct)] out object pChunk);
        /// <summary>
        /// Rows is a VARIANT, so a count or some other value can be passed, and the result is
        /// returned as a VARIANT.
        /// </summary>
        [return: MarshalAs(UnmanagedType.Struct)]
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6002000c)]
        object GetRows([In, MarshalAs(UnmanagedType.Struct)] object Rows);
        /// <summary>
        /// PutFieldValue and AppendFieldChunk mirror the read methods, taking the GField and a
        /// VARIANT as inputs.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6002000d)]
        void PutFieldValue([In, MarshalAs(UnmanagedType.Interface)] GField Field, [In, MarshalAs(UnmanagedType.Struct)] object Value);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6002000e)]
        void AppendFieldChunk([In, MarshalAs(UnmanagedType.Interface)] GField Field, [In, MarshalAs(UnmanagedType.Struct)] object Chunk);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6002000f)]
        void Close();
        /// <summary>
        /// AddNew, Edit, Delete, Update and CancelUpdate take no arguments and return nothing, so
        /// they act on the provider's current record and edit state.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60020010)]
        void AddNew();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60020011)]
        void Edit();
        [DispId(0x60020012), MethodImpl(MethodImplOptions.InternalCall)]
        void Delete();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60020013)]
        void Update();
        [DispId(0x60020014), MethodImpl(MethodImplOptions.InternalCall)]
        void CancelUpdate();
        /// <summary>
        /// Extensions are returned as IDispatch pointers, so callers use them through late binding;
        /// a field-level variant of this call follows.
        /// </summary>
        [return: MarshalAs(UnmanagedType.IDispatch)]
        [DispId(0x60020015), MethodImpl(MethodImplOptions.InternalCall)]
        object GetExtension([In, MarshalAs(UnmanagedType.BStr)] string Name);
        [return: MarshalAs(UnmanagedType.IDispatch)]
        [DispId(0x60020016), MethodImpl(MethodImplOptions.InternalCall)]
        object GetFieldExtension([In, MarshalAs(UnmanagedType.Interface)] GField Field, [In, MarshalAs(UnmanagedType.BStr)] string Name);
    }
    
    
    /// <summary>
    /// DefaultMember names the member that late-bound callers use by default.
    /// </summary>
    [Guid("96e481b5-bd98-11d0-8ca0-080036adca02"), DefaultMember("FieldProviderCallback"), ComImport, TypeLibType((short) 0x10d0)]
    public interface DGMAddFieldsPipe
    {
        /// <summary>
        /// The four VARIANT parameters are optional, so a caller can supply only the out field;
        /// AddReadWriteField has the same shape.
        /// </summary>
        [DispId(7), MethodImpl(MethodImplOptions.InternalCall)]
        void AddReadOnlyField([MarshalAs(UnmanagedType.Interface)] out GField NewField, [Optional, In, MarshalAs(UnmanagedType.Struct)] object Collating, [In, MarshalAs(UnmanagedType.Struct), Optional] object SourceDatabase, [Optional, In, MarshalAs(UnmanagedType.Struct)] object SourceTable, [MarshalAs(UnmanagedType.Struct), Optional, In] object SourceField);
        [DispId(8), MethodImpl(MethodImplOptions.InternalCall)]
        void AddReadWriteField([MarshalAs(UnmanagedType.Interface)] out GField NewField, [Optional, In, MarshalAs(UnmanagedType.Struct)] object Collating, [In, MarshalAs(UnmanagedType.Struct), Optional] object SourceDatabase, [MarshalAs(UnmanagedType.Struct), Optional, In] object SourceTable, [Optional, In, MarshalAs(UnmanagedType.Struct)] object SourceField);
        [DispId(9), MethodImpl(MethodImplOptions.InternalCall)]
        void CriteriaChanged();
        /// <summary>
        /// Creates a field from an existing input field, with vbMaintainAttributes passed as a
        /// bool, and returns it through the out pointer.
        /// </summary>
        [DispId(13), MethodImpl(MethodImplOptions.InternalCall)]
        void AddDelegateField([MarshalAs(UnmanagedType.Interface)] out GField ppNewField, [MarshalAs(UnmanagedType.Interface), In] GField pInputField, [In] bool vbMaintainAttributes);
        /// <summary>
        /// Attaches an IDispatch extension under a BSTR name to a field obtained from the add
        /// methods above.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(14)]
        void SetFieldExtension([MarshalAs(UnmanagedType.Interface), In] GField pAddedField, [MarshalAs(UnmanagedType.BStr), In] string bstrName, [In, MarshalAs(UnmanagedType.IDispatch)] object pExtension);
    }
    
    
    /// <summary>
    /// Works with rows by count, row number and bookmark, where a bookmark is a SAFEARRAY marshaled
    /// as Array.
    /// </summary>
    [ComImport, TypeLibType((short) 0x10d0), Guid("52393ae2-fddc-11d0-8cb5-080036adca02")]
    public interface DGMBaseTable
    {
        [DispId(0x6002000b), MethodImpl(MethodImplOptions.InternalCall)]
        void AppendRows([In] int Count);
        /// <summary>
        /// [In] on this ref parameter restricts marshaling to the caller-to-callee direction, so
        /// changes the callee makes to the array are not copied back.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6002000c)]
        int GetRowNumberFromBookmark([In] ref Array ppsach);
        /// <summary>
        /// The reverse of GetRowNumberFromBookmark: it returns a bookmark array for an int row
        /// number.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6002000d)]
        Array GetBookmarkFromRowNumber([In] int RowNumber);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6002000e)]
        void BroadcastChanges();
    }
    
    
    /// <summary>
    /// 0x10c0 has no hidden flag, unlike most of the interfaces here, so browsers list this
    /// interface.
    /// </summary>
    [Guid("09713384-9d72-11d5-9283-0000e22b9ef0"), TypeLibType((short) 0x10c0), ComImport]
    public interface DGMCustomDataPipe
    {
        /// <summary>
        /// Name, Type and Size are all optional VARIANTs, so C# callers can omit any of them and
        /// the method still returns a GField.
        /// </summary>
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.InternalCall), DispId(4)]
        GField CreateField([Optional, In, MarshalAs(UnmanagedType.Struct)] object Name, [Optional, In, MarshalAs(UnmanagedType.Struct)] object Type, [Optional, In, MarshalAs(UnmanagedType.Struct)] object Size);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(5)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        object GetExtension([In, MarshalAs(UnmanagedType.BStr)] string Name);
        /// <summary>
        /// vInput is required and vRows is optional; both are VARIANTs, so the accepted input
        /// shapes are decided by the COM server.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(6)]
        void Import([In, MarshalAs(UnmanagedType.Struct)] object vInput, [MarshalAs(UnmanagedType.Struct), Optional, In] object vRows);
        [DispId(7), MethodImpl(MethodImplOptions.InternalCall)]
        void ClearData();
        [DispId(8), MethodImpl(MethodImplOptions.InternalCall)]
        void ClearAll();
        /// <summary>
        /// Unlike SetFieldExtension on DGMAddFieldsPipe, these parameters carry no [In], so the
        /// marshaler picks its default direction for each.
        /// </summary>
        [DispId(9), MethodImpl(MethodImplOptions.InternalCall)]
        void SetFieldExtension([MarshalAs(UnmanagedType.Interface)] GField pAddedField, [MarshalAs(UnmanagedType.BStr)] string bstrName, [MarshalAs(UnmanagedType.IDispatch)] object pExtension);
    }
    
    
    /// <summary>
    /// This is the interface that CustomFunctionsServiceClass implements, with the same five
    /// methods; 0x1190 marks the interface hidden.
    /// </summary>
    [TypeLibType((short) 0x1190), Guid("0971338f-9d72-11d5-9283-0000e22b9ef0"), ComImport]
    public interface DGMCustomFunctionsService
    {
        [MethodImpl(MethodImplOptions.InternalCall), TypeLibFunc((short) 0x40)]
        void RegisterCustomFunctionPackage([In, MarshalAs(UnmanagedType.BStr)] string ProgID);
        [MethodImpl(MethodImplOptions.InternalCall), TypeLibFunc((short) 0x40)]
        [return: MarshalAs(UnmanagedType.Struct)]
        object Category([In] int lCategoryIndex);
        [return: MarshalAs(UnmanagedType.Struct)]
        [MethodImpl(MethodImplOptions.InternalCall), TypeLibFunc((short) 0x40)]
        object GetFunctionInfo([In] int lCategoryIndex, [In] int lFunctionInfoIndex);
        [return: MarshalAs(UnmanagedType.BStr)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        string GetFunctionNameByEnglishFullName([In, MarshalAs(UnmanagedType.BStr)] string bstrEnglishFullName);
        [TypeLibFunc((short) 0x40), MethodImpl(MethodImplOptions.InternalCall)]
        void SetMCUFunctions([In, MarshalAs(UnmanagedType.Interface)] FunctionalAttribute pDGMFunctionalAttribute);
    }
    
    
    /// <summary>
    /// Its single method returns an IDispatch extension looked up by a BSTR name, like GetExtension
    /// on the other interfaces.
    /// </summary>
    [TypeLibType((short) 0x10d0), Guid("ba359917-a152-43b4-ae25-ee3bdc4bc076"), ComImport]
    public interface DGMFieldDefinition
    {
        [return: MarshalAs(UnmanagedType.IDispatch)]
        [MethodImpl(MethodImplOptions.InternalCall), DispId(6)]
        object GetExtension([In, MarshalAs(UnmanagedType.BStr)] string bstrName);
    }
}
