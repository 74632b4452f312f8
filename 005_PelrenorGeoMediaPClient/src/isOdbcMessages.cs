namespace Pelrenor.GeoMedia.PClient {
    using System;
    using System.Collections;
    using System.Reflection;
    using System.Runtime.InteropServices;
    using System.Runtime.CompilerServices;

#if false // GDO copy: the built copy is 003 PDBPipe's (Pelrenor.GeoMedia.PDBPipe), which this library references
    /// <summary>
    /// DefaultMember maps DispId 0 to GFields, so late-bound callers that index the index object
    /// directly reach its field collection.
    /// </summary>
    [Guid("2FA9E2D0-76A7-11CF-8357-08003601E5F9"), DefaultMember("GFields")]
    [TypeLibType(TypeLibTypeFlags.FHidden|TypeLibTypeFlags.FDual|TypeLibTypeFlags.FNonExtensible|TypeLibTypeFlags.FDispatchable)]
    [ComImport]
    public interface GIndex {
        [DispId(0)]
        GFields GFields { [MethodImpl(MethodImplOptions.InternalCall)][return: MarshalAs(UnmanagedType.Interface)] get; }

        [DispId(0x60020001)]
        bool IgnoreNulls { [MethodImpl(MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.InternalCall)][param: In] set; }

        [DispId(0x60020003)]
        string Name { [MethodImpl(MethodImplOptions.InternalCall)][return: MarshalAs(UnmanagedType.BStr)] get; [MethodImpl(MethodImplOptions.InternalCall)][param: In, MarshalAs(UnmanagedType.BStr)] set; }

        [DispId(0x60020005)]
        bool Primary { [MethodImpl(MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.InternalCall)][param: In] set; }

        [DispId(0x60020007)]
        bool Required { [MethodImpl(MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.InternalCall)][param: In] set; }

        [DispId(0x60020009)]
        bool Unique { [MethodImpl(MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.InternalCall)][param: In] set; }

        /// <summary>
        /// All three arguments are optional VARIANTs, so a field can be created unnamed and given
        /// its name, type and size later.
        /// </summary>
        [DispId(0x6002000b), MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        GField CreateField([MarshalAs(UnmanagedType.Struct), In, Optional] object Name, [MarshalAs(UnmanagedType.Struct), In, Optional] object Type, [MarshalAs(UnmanagedType.Struct), In, Optional] object Size);
    }

    [Guid("12C00EE0-76B4-11CF-8357-08003601E5F9")]
    [TypeLibType(TypeLibTypeFlags.FHidden|TypeLibTypeFlags.FDual|TypeLibTypeFlags.FNonExtensible|TypeLibTypeFlags.FDispatchable)]
    [ComImport]
    public interface GIndexes : _IGDynaCollection {

        /// <summary>
        /// Count is a 16-bit short, so the count this declaration can return is capped at 32767.
        /// </summary>
        [DispId(0x60020000)]
        short Count { [MethodImpl(MethodImplOptions.InternalCall)] get; }

        /// <summary>
        /// DispId -4 is the COM enumerator slot; the custom marshaler wraps the returned
        /// IEnumVARIANT so that foreach works over the collection.
        /// </summary>
        [DispId(-4), TypeLibFunc(TypeLibFuncFlags.FHidden), MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        IEnumerator GetEnumerator();

        /// <summary>
        /// The object is marshaled as IDispatch, so the item appended must be a COM object that
        /// exposes IDispatch, such as a GIndex.
        /// </summary>
        [DispId(0x60030000), MethodImpl(MethodImplOptions.InternalCall)]
        void Append([MarshalAs(UnmanagedType.IDispatch), In] object Object);

        [DispId(0x60030001), MethodImpl(MethodImplOptions.InternalCall)]
        void Delete([In, MarshalAs(UnmanagedType.BStr)] string Name);

        /// <summary>
        /// The indexer takes a VARIANT, which lets the same member accept either a position or a
        /// name.
        /// </summary>
        [DispId(0)]
        GIndex this[[MarshalAs(UnmanagedType.Struct), In] object index] { [MethodImpl(MethodImplOptions.InternalCall)][return: MarshalAs(UnmanagedType.Interface)] get; }
    }
#endif

    [Guid("0971342B-9D72-11D5-9283-0000E22B9EF0"), TypeLibType(TypeLibTypeFlags.FCanCreate), ClassInterface(ClassInterfaceType.None)]
    [ComImport]
    public class GMCollectionClass : _GMCollection, GMCollection, IEnumerable {
        /// <summary>
        /// vKey, vBefore and vAfter are optional VARIANTs, so leaving them out passes a missing
        /// value rather than null.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(2)]
        public virtual extern void Add([MarshalAs(UnmanagedType.Struct), In] object vItem, [MarshalAs(UnmanagedType.Struct), In, Optional] object vKey, [MarshalAs(UnmanagedType.Struct), In, Optional] object vBefore, [MarshalAs(UnmanagedType.Struct), In, Optional] object vAfter);
        /// <summary>
        /// DispId -4 with the enumerator marshaler lets foreach walk the native collection through
        /// IEnumerable.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), TypeLibFunc(TypeLibFuncFlags.FHidden), DispId(-4)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        public virtual extern IEnumerator GetEnumerator();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(3)]
        public virtual extern void Remove([MarshalAs(UnmanagedType.Struct), In] object vIndex);
    }

    [Guid("C341CBB6-BF86-4BE9-98F6-17A232749549"), TypeLibType(TypeLibTypeFlags.FCanCreate|TypeLibTypeFlags.FHidden), ClassInterface(ClassInterfaceType.None)]
    [ComImport]
    public class GMCollectionReadOnlyClass : _GMCollectionReadOnly, GMCollectionReadOnly, IGMCollectionReadOnly, IEnumerable {
        [MethodImpl(MethodImplOptions.InternalCall), TypeLibFunc(TypeLibFuncFlags.FHidden), DispId(-4)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        public virtual extern IEnumerator GetEnumerator();
        /// <summary>
        /// This class still declares Add and Remove through its interfaces, even though its name
        /// marks it read-only.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void Add([MarshalAs(UnmanagedType.Struct), In] object vItem, [MarshalAs(UnmanagedType.Struct), In, Optional] object vKey, [MarshalAs(UnmanagedType.Struct), In, Optional] object vBefore, [MarshalAs(UnmanagedType.Struct), In, Optional] object vAfter);
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void Remove([MarshalAs(UnmanagedType.Struct), In] object vIndex);
    }

    /// <summary>
    /// Coordinate systems are registered under caller-chosen integer ids. GetCoordSystemTransform
    /// and GetCoordSystem look them up by those same ids, so each id has to be added before it is
    /// used.
    /// </summary>
    [Guid("72E88485-546A-11D1-BAAC-080036DB0B03"), TypeLibType(TypeLibTypeFlags.FCanCreate|TypeLibTypeFlags.FHidden), ClassInterface(ClassInterfaceType.None)]
    [ComImport]
    public class GMGeomTransformClass : IGMTransformGeometry, GMGeomTransform {
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void AddCoordSystemByFileName([In] int pCSUserId, [In, MarshalAs(UnmanagedType.BStr)] string pCSFName);
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void AddCoordSystemByObject([In] int pCSUserId, [In, MarshalAs(UnmanagedType.Interface)] Pelrenor.GeoMedia.PCSS.IGMCoordSystem pCSObject);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern Pelrenor.GeoMedia.PCSS.IGMCoordSystem GetCoordSystem([In] int pCSUserId);
        /// <summary>
        /// The returned transform path is opaque IUnknown, meant to be passed on to
        /// TransformGeometry.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.IUnknown)]
        public virtual extern object GetCoordSystemTransform([In] int pFromCSUserId, [In] int pToCSUserId);
        /// <summary>
        /// pGeometry is passed by reference in both directions, so the transformed geometry comes
        /// back in the same variable and the caller's original value is replaced.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void TransformGeometry([In, MarshalAs(UnmanagedType.IUnknown)] object pCoordSysTransformPathToUse, [In, Out, MarshalAs(UnmanagedType.Struct)] ref object pGeometry);
    }

    [Guid("25A93305-2F27-4CC4-B633-0B94D264BB83"), TypeLibType(TypeLibTypeFlags.FCanCreate|TypeLibTypeFlags.FHidden), ClassInterface(ClassInterfaceType.None)]
    [ComImport]
    public class GMLogServiceClass : IGMLogService, GMLogService {
        /// <summary>
        /// StartLogging, LogMessage and StopLogging use DispIds 6 to 8, so the three are called in
        /// that order: start, log, stop.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(6)]
        public virtual extern void StartLogging();
        /// <summary>
        /// When no message type is passed, the default is gmlsInformation.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(7)]
        public virtual extern void LogMessage([In, MarshalAs(UnmanagedType.BStr)] string MessageString, [In] MessageTypeConstants MessageType = MessageTypeConstants.gmlsInformation);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(8)]
        public virtual extern void StopLogging();
    }

    /// <summary>
    /// The event source string lists the ExtendedPropertySetEvents interface, ending in double
    /// nulls; it is what connects the managed event members to the native connection point.
    /// </summary>
    [Guid("69060C30-C183-11D0-96E2-006097382A0D"), TypeLibType(TypeLibTypeFlags.FCanCreate|TypeLibTypeFlags.FHidden), ClassInterface(ClassInterfaceType.None), ComSourceInterfaces("Pelrenor.GeoMedia.PClient.ExtendedPropertySetEvents\0\0")]
    [ComImport]
    public class GMPropertiesClass : IGMProperties, GMProperties, ExtendedPropertySetEvents_Event, IEnumerable {
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60020000)]
        [return: MarshalAs(UnmanagedType.Struct)]
        public virtual extern object GetValue([MarshalAs(UnmanagedType.BStr), In] string PropertyName);
        /// <summary>
        /// SetValue returns an int status from the native call instead of throwing for every
        /// outcome.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60020001)]
        public virtual extern int SetValue([MarshalAs(UnmanagedType.BStr), In] string PropertyName, [MarshalAs(UnmanagedType.Struct), In] object Value);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030002)]
        public virtual extern void Append([MarshalAs(UnmanagedType.Interface), In] GMProperty pProperty);
        /// <summary>
        /// Remove hands back the property it took out, so the caller can still use that property
        /// afterwards.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030003)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern GMProperty Remove([MarshalAs(UnmanagedType.Struct), In] object index);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(-4), TypeLibFunc(TypeLibFuncFlags.FHidden)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        public virtual extern IEnumerator GetEnumerator();
    }

#if false // GDO copy: the built copy is 003 PDBPipe's (Pelrenor.GeoMedia.PDBPipe), which this library references
    /// <summary>
    /// As with GIndex, DispId 0 makes GFields the default member, so a late-bound recordset["name"]
    /// resolves through the field collection of the current record.
    /// </summary>
    [Guid("BCBD18C0-72D2-11CF-8357-08003601E5F9"), DefaultMember("GFields")]
    [TypeLibType(TypeLibTypeFlags.FHidden|TypeLibTypeFlags.FDual|TypeLibTypeFlags.FNonExtensible|TypeLibTypeFlags.FDispatchable)]
    [ComImport]
    public interface GRecordset {
        [DispId(0)]
        GFields GFields { [MethodImpl(MethodImplOptions.InternalCall)][return: MarshalAs(UnmanagedType.Interface)] get; }

        [DispId(0x60020001)]
        bool BOF { [MethodImpl(MethodImplOptions.InternalCall)] get; }

        /// <summary>
        /// Bookmark is exposed as a get and set method pair on one DispId rather than as a
        /// property, because the setter takes the SAFEARRAY by reference.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(0x60020002)]
        Array get_Bookmark();
        /// <summary>
        /// The bookmark is passed by reference to match the COM signature; an array from
        /// get_Bookmark on this same recordset is the value to hand back.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(0x60020002)]
        void set_Bookmark([In] ref Array ppsach);

        [DispId(0x60020004)]
        bool Bookmarkable { [MethodImpl(MethodImplOptions.InternalCall)] get; }

        [DispId(0x60020005)]
        short EditMode { [MethodImpl(MethodImplOptions.InternalCall)] get; }

        /// <summary>
        /// When BOF and EOF are both true, the recordset has no current record.
        /// </summary>
        [DispId(0x60020006)]
        bool EOF { [MethodImpl(MethodImplOptions.InternalCall)] get; }

        [DispId(0x60020007)]
        Array LastModified { [MethodImpl(MethodImplOptions.InternalCall)] get; }

        [DispId(0x60020008)]
        string Name { [MethodImpl(MethodImplOptions.InternalCall)][return: MarshalAs(UnmanagedType.BStr)] get; }

        [DispId(0x60020009)]
        int RecordCount { [MethodImpl(MethodImplOptions.InternalCall)] get; }

        [DispId(0x6002000a)]
        short Type { [MethodImpl(MethodImplOptions.InternalCall)] get; }

        [DispId(0x6002000b)]
        bool Updatable { [MethodImpl(MethodImplOptions.InternalCall)] get; }

        /// <summary>
        /// AddNew and Edit begin an edit buffer, shown through EditMode. Update commits it and
        /// CancelUpdate discards it.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6002000c)]
        void AddNew();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6002000d)]
        void CancelUpdate();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6002000e)]
        void Close();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6002000f)]
        void Delete();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60020010)]
        void Edit();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60020011)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        object GetExtension([MarshalAs(UnmanagedType.BStr), In] string Name);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60020012)]
        [return: MarshalAs(UnmanagedType.Struct)]
        object GetRows([MarshalAs(UnmanagedType.Struct), In] object Rows);
        /// <summary>
        /// Rows is a relative offset. It starts from StartBookmark when one is given, otherwise
        /// from the current record.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60020013)]
        void Move([In] int Rows, [MarshalAs(UnmanagedType.Struct), In, Optional] object StartBookmark);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60020014)]
        void MoveFirst();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60020015)]
        void MoveLast();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60020016)]
        void MoveNext();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60020017)]
        void MovePrevious();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60020018)]
        void Update();
    }

    /// <summary>
    /// These values match the gdb modification kinds; the numbering starts at 1, so 0 is not a
    /// defined kind.
    /// </summary>
    [TypeLibType(TypeLibTypeFlags.FHidden)]
    public enum GModificationTypeConstants {
        [TypeLibVar(TypeLibVarFlags.FHidden)]
        gdbInsert = 1,
        [TypeLibVar(TypeLibVarFlags.FHidden)]
        gdbUpdate = 2,
        [TypeLibVar(TypeLibVarFlags.FHidden)]
        gdbDelete = 3
    }

    [Guid("6CF50B40-7126-11CF-8357-08003601E5F9")]
    [TypeLibType(TypeLibTypeFlags.FHidden|TypeLibTypeFlags.FDual|TypeLibTypeFlags.FNonExtensible|TypeLibTypeFlags.FDispatchable)]
    [ComImport]
    public interface GRecordsets : _IGCollection {

        /// <summary>
        /// Count is a short here, as it is in GIndexes.
        /// </summary>
        [DispId(0x60020000)]
        short Count { [MethodImpl(MethodImplOptions.InternalCall)] get; }

        [DispId(-4), TypeLibFunc(TypeLibFuncFlags.FHidden), MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        IEnumerator GetEnumerator();

        [DispId(0)]
        GRecordset this[[MarshalAs(UnmanagedType.Struct), In] object index] { [MethodImpl(MethodImplOptions.InternalCall)][return: MarshalAs(UnmanagedType.Interface)] get; }
    }
#endif
}
