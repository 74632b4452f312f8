/*
 * Declares COM interop contracts through which managed code works with an unmanaged pipe
 * component. The IUnknown-based event sink interfaces receive callbacks when recordsets are
 * appended to or removed from a collection, and while an index cache pipe processes records; the
 * matching delegates let managed handlers take those callbacks. The collection interfaces expose a
 * count, append, delete-by-name and enumeration, with the COM enumerator turned into a managed
 * IEnumerator by a custom marshaler. The traversal interface turns raw bookmarks into bookmark
 * values returned as VARIANTs. Every interface method is an InternalCall stub, so each call is
 * dispatched to the COM object rather than run here.
 */
namespace Pelrenor.GeoMedia.PDBPipe
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    
    
    /// <summary>
    ///   <para>Interface _GMRecordsetsEvents
    /// </para>
    /// </summary>
    [TypeLibType(144)]
    [Guid("0971342F-9D72-11D5-9283-0000E22B9EF0")]
    [ComImport()]
    [InterfaceType(ComInterfaceType.InterfaceIsIUnknown)]
    public interface _GMRecordsetsEvents
    {
        
        /// <summary>
        /// Raised before a recordset is appended. vbCanceled is passed by reference, so the sink
        /// can set it to true to veto the append. The matching delegate declares it out, so a
        /// managed handler must assign it on every call.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        void BeforeAppend([In(), MarshalAs(UnmanagedType.Interface)] GRecordset pGRecordset, ref bool vbCanceled);
        
        /// <summary>
        /// Raised after the append attempt. Here the cancel flag arrives by value, so a handler can
        /// read it but cannot change the outcome.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        void AfterAppend([In()] bool vbCanceled, [In(), MarshalAs(UnmanagedType.Interface)] GRecordset pGRecordset);
        
        /// <summary>
        /// Follows the same by-reference veto pattern as BeforeAppend, applied to removal of the
        /// given recordset.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        void BeforeRemove([In(), MarshalAs(UnmanagedType.Interface)] GRecordset pGRecordset, ref bool vbCanceled);
        
        /// <summary>
        /// Mirrors AfterAppend for removal: the flag is input only, so assigning it has no effect
        /// on the caller.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        void AfterRemove([In()] bool vbCanceled, [In(), MarshalAs(UnmanagedType.Interface)] GRecordset pGRecordset);
    }
    
    /// <summary>
    ///   <para>_GMRecordsetsEvents_AfterAppendEventHandler
    ///             delegate.
    /// </para>
    /// </summary>
    [ComVisibleAttribute(false)]
    public delegate void _GMRecordsetsEvents_AfterAppendEventHandler([In()] bool vbCanceled, [In(), MarshalAs(UnmanagedType.Interface)] GRecordset pGRecordset);

    /// <summary>
    ///   <para>_GMRecordsetsEvents_AfterRemoveEventHandler
    ///             delegate.
    /// </para>
    /// </summary>
    [ComVisibleAttribute(false)]
    public delegate void _GMRecordsetsEvents_AfterRemoveEventHandler([In()] bool vbCanceled, [In(), MarshalAs(UnmanagedType.Interface)] GRecordset pGRecordset);
    
    /// <summary>
    ///   <para>_GMRecordsetsEvents_BeforeAppendEventHandler
    ///             delegate.
    /// </para>
    /// </summary>
    [ComVisibleAttribute(false)]
    public delegate void _GMRecordsetsEvents_BeforeAppendEventHandler([In(), MarshalAs(UnmanagedType.Interface)] GRecordset pGRecordset, out bool vbCanceled);

    /// <summary>
    ///   <para>_GMRecordsetsEvents_BeforeRemoveEventHandler
    ///             delegate.
    /// </para>
    /// </summary>
    [ComVisibleAttribute(false)]
    public delegate void _GMRecordsetsEvents_BeforeRemoveEventHandler([In(), MarshalAs(UnmanagedType.Interface)] GRecordset pGRecordset, out bool vbCanceled);
    
    /// <summary>
    ///   <para>Interface _IGCollection
    /// </para>
    /// </summary>
    [TypeLibType(4304)]
    [Guid("3BD80880-7126-11CF-8357-08003601E5F9")]
    [ComImport()]
    public interface _IGCollection : System.Collections.IEnumerable
    {
        
        /// <summary>
        /// DispId -4 is the standard DISPID_NEWENUM, and TypeLibFunc 64 marks the member hidden.
        /// The custom marshaler wraps the returned COM IEnumVARIANT as a managed IEnumerator, so
        /// foreach works over the collection.
        /// </summary>
        [DispId(-4)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [TypeLibFunc(64)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a", MarshalCookie="")]
        new System.Collections.IEnumerator GetEnumerator();
    }
    
    /// <summary>
    ///   <para>Interface _IGDynaCollection
    /// </para>
    /// </summary>
    [TypeLibType(4304)]
    [Guid("05F57EB0-720B-11CF-8357-08003601E5F9")]
    [ComImport()]
    public interface _IGDynaCollection : _IGCollection
    {
        
        /// <summary>
        /// Count is a 16-bit short, so the largest count it can report is 32767.
        /// </summary>
        [DispId(1610743808)]
        short Count
        {
            [DispId(1610743808)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
        }
        
        /// <summary>
        /// Redeclared with new because a ComImport interface builds its vtable from its own member
        /// list. Inherited COM members are repeated here rather than taken from _IGCollection.
        /// </summary>
        [DispId(-4)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [TypeLibFunc(64)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a", MarshalCookie="")]
        new System.Collections.IEnumerator GetEnumerator();
        
        /// <summary>
        /// The item is marshaled as IDispatch, so the argument must be a COM-visible object that
        /// exposes IDispatch.
        /// </summary>
        [DispId(1610809344)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void Append([In(), MarshalAs(UnmanagedType.IDispatch)] object Object);
        
        /// <summary>
        /// Items are removed by name, marshaled as a BSTR, not by index.
        /// </summary>
        [DispId(1610809345)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void Delete([In(), MarshalAs(UnmanagedType.BStr)] string Name);
    }
    
    /// <summary>
    ///   <para>Interface _IndexCachePipeEvents
    /// </para>
    /// </summary>
    [TypeLibType(400)]
    [Guid("0971344B-9D72-11D5-9283-0000E22B9EF0")]
    [ComImport()]
    [InterfaceType(ComInterfaceType.InterfaceIsIUnknown)]
    public interface _IndexCachePipeEvents
    {
        
        /// <summary>
        /// Receives the running number of processed records. Setting pvbCancelRemainingRecords
        /// through the reference is how a sink signals the remaining records should not be
        /// processed. The delegate form uses out, so handlers must assign it on every call.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        void RecordProcessed([In()] int NumberOfRecordsProcessed, ref bool pvbCancelRemainingRecords);
    }
    
    /// <summary>
    ///   <para>_IndexCachePipeEvents_RecordProcessedEventHandler
    ///             delegate.
    /// </para>
    /// </summary>
    [ComVisibleAttribute(false)]
    public delegate void _IndexCachePipeEvents_RecordProcessedEventHandler([In()] int NumberOfRecordsProcessed, out bool pvbCancelRemainingRecords);
    
    /// <summary>
    ///   <para>Interface _TraversalExtension
    /// </para>
    /// </summary>
    [TypeLibType(4304)]
    [Guid("09713449-9D72-11D5-9283-0000E22B9EF0")]
    [ComImport()]
    public interface _TraversalExtension
    {
        
        /// <summary>
        /// Returns a VARIANT, surfaced as object, holding the input bookmarks for one raw bookmark.
        /// RAWBOOKMARK travels as a plain 32-bit int.
        /// </summary>
        [DispId(4)]
        [return: MarshalAs(UnmanagedType.Struct)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        object GetInputBookmarks([In(), ComAliasName("Pelrenor.PelvoLio.PDBPipe.RAWBOOKMARK")]int lRawBookmark);
        
        /// <summary>
        /// Works like GetInputBookmarks but is scoped to an output recordset, so the caller must
        /// pass the recordset that the raw bookmark refers to.
        /// </summary>
        [DispId(5)]
        [return: MarshalAs(UnmanagedType.Struct)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        object GetOutputBookmarks([In(), MarshalAs(UnmanagedType.Interface)] GRecordset pGRecordset, [In(), ComAliasName("Pelrenor.PelvoLio.PDBPipe.RAWBOOKMARK")]int lRawBookmark);
    }
}
