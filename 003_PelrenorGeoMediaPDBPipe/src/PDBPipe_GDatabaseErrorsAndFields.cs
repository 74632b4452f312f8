/*
 * Declares managed views of COM interfaces for a database connection, its error list and its
 * fields, so .NET code can call those COM objects through the runtime's interop layer. Each
 * interface is tied to its COM identity by its Guid attribute. Every member is marked InternalCall
 * with a DispId, so the runtime forwards each call to the COM object and no managed body runs.
 * GDatabase hands out GErrors and other collections; GErrors yields GError items and GFields
 * yields GField items, through a default indexer or an enumerator. Strings cross as BSTRs and
 * loosely typed values as VARIANTs.
 */
namespace Pelrenor.GeoMedia.PDBPipe
{
  using System;
  using System.Collections;
  using System.Reflection;
  using System.Runtime.CompilerServices;
  using System.Runtime.InteropServices;
  using System.Runtime.InteropServices.CustomMarshalers;

  /// <summary>
  /// With no InterfaceType attribute the runtime treats this as a dual interface and calls through
  /// the vtable, so members must keep their declared order; inserting, removing or reordering one
  /// shifts every later slot and sends calls to the wrong COM method.
  /// </summary>
  [ComImport(), Guid("6946F650-78F6-11CF-83FC-080036830302"), 
  TypeLibType((short) 0x10d0)]
  public interface GDatabase
  {
      [DispId(0x60010000)]
      int CollatingOrder { [DispId(0x60010000), MethodImpl(MethodImplOptions.InternalCall)] get; }

      [DispId(0x60010001)]
      string Connect { [DispId(0x60010001), MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.BStr)] get; }

      [DispId(0x60010002)]
      string GAliasTable { [DispId(0x60010002), MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.BStr)] get; }

      /// <summary>
      /// Returns a COM interface pointer that the runtime wraps in a runtime callable wrapper typed
      /// as GErrors, so the result can be indexed or enumerated directly.
      /// </summary>
      [DispId(0x60010003)]
      GErrors GErrors { [DispId(0x60010003), MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.Interface)] get; }

      [DispId(0x60010004)]
      GRecordsets GRecordsets { [DispId(0x60010004), MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.Interface)] get; }

      [DispId(0x60010005)]
      GTableDefs GTableDefs { [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60010005)] [return: MarshalAs(UnmanagedType.Interface)] get; }

      [DispId(0x60010006)]
      string Name { [DispId(0x60010006), MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.BStr)] get; }

      [DispId(0x60010007)]
      bool SchemaUpdatable { [DispId(0x60010007), MethodImpl(MethodImplOptions.InternalCall)] get; }

      [DispId(0x60010008)]
      int SQLConformance { [DispId(0x60010008), MethodImpl(MethodImplOptions.InternalCall)] get; }

      [DispId(0x60010009)]
      bool Transactions { [DispId(0x60010009), MethodImpl(MethodImplOptions.InternalCall)] get; }

      [DispId(0x6001000a)]
      bool Updatable { [DispId(0x6001000a), MethodImpl(MethodImplOptions.InternalCall)] get; }

      [DispId(0x6001000b)]
      string Version { [DispId(0x6001000b), MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.BStr)] get; }

      [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6001000c)]
      void BeginTrans();
      /// <summary>
      /// An optional object parameter may be left out by C# callers; the compiler then passes
      /// Type.Missing, which reaches the server as a missing VARIANT rather than as an empty one.
      /// </summary>
      [MethodImpl(MethodImplOptions.InternalCall), TypeLibFunc((short) 0x40), DispId(0x6001000d)]
      void ClearModificationLog([In, Optional, MarshalAs(UnmanagedType.Struct)] object Entry);
      [DispId(0x6001000e), MethodImpl(MethodImplOptions.InternalCall)]
      void Close();
      [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6001000f)]
      void CommitTrans();
      [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60010010)]
      void CreateDatabase([In, MarshalAs(UnmanagedType.BStr)] string Name, [In, MarshalAs(UnmanagedType.BStr)] string locale);
      /// <summary>
      /// Name is taken as object and sent as a VARIANT, so whatever managed value the caller boxes
      /// crosses unchanged; which kinds the server accepts is decided on the COM side.
      /// </summary>
      [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60010011)]
      [return: MarshalAs(UnmanagedType.Interface)]
      GTableDef CreateTableDef([In, MarshalAs(UnmanagedType.Struct)] object Name);
      /// <summary>
      /// The extension object comes back as a raw IDispatch typed as object, so callers must use
      /// late binding or cast it to an interface they have declared.
      /// </summary>
      [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60010012)]
      [return: MarshalAs(UnmanagedType.IDispatch)]
      object GetExtension([In, MarshalAs(UnmanagedType.BStr)] string Name);
      [DispId(0x60010013), MethodImpl(MethodImplOptions.InternalCall)]
      void OpenDatabase([In, MarshalAs(UnmanagedType.BStr)] string Name, [In, Optional, MarshalAs(UnmanagedType.Struct)] object exclusive, [In, Optional, MarshalAs(UnmanagedType.Struct)] object @readonly, [In, Optional, MarshalAs(UnmanagedType.Struct)] object ModTrack, [In, Optional, MarshalAs(UnmanagedType.Struct)] object Source);
      /// <summary>
      /// Name is the one required argument; the other five are optional VARIANTs, so
      /// OpenRecordset("x") sends five missing values. Any spatial filter given is passed through
      /// unchanged as a VARIANT.
      /// </summary>
      [DispId(0x60010014), MethodImpl(MethodImplOptions.InternalCall)]
      [return: MarshalAs(UnmanagedType.Interface)]
      GRecordset OpenRecordset([In, MarshalAs(UnmanagedType.BStr)] string Name, [In, Optional, MarshalAs(UnmanagedType.Struct)] object Type, [In, Optional, MarshalAs(UnmanagedType.Struct)] object options, [In, Optional, MarshalAs(UnmanagedType.Struct)] object SpatialOp, [In, Optional, MarshalAs(UnmanagedType.Struct)] object SpatialGeometryFilter, [In, Optional, MarshalAs(UnmanagedType.Struct)] object GeometryFieldName);
      [DispId(0x60010015), MethodImpl(MethodImplOptions.InternalCall)]
      void Rollback();
  }

  /// <summary>
  /// DefaultMember names Description, which matches DispId 0, so a late-bound caller that reads the
  /// object's default value gets the description text.
  /// </summary>
  [ComImport(), GuidAttribute("1FEC0B90-7699-11CF-8357-08003601E5F9"), 
  DefaultMemberAttribute("Description"), TypeLibTypeAttribute((short) 4304)]
  public interface GError
  {
    [DispId(0)]
    string Description { [DispId(0), MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.BStr)] get; }

      [DispId(0x60010001)]
    int Number { [DispId(0x60010001), MethodImpl(MethodImplOptions.InternalCall)] get; }

      [DispId(0x60010002)]
    string Source { [DispId(0x60010002), MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.BStr)] get; }

      [DispId(0x60010003)]
    string HelpFile { [DispId(0x60010003), MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.BStr)] get; }

      [DispId(0x60010004)]
    int HelpContext { [DispId(0x60010004), MethodImpl(MethodImplOptions.InternalCall)] get; }
  }

  /// <summary>
  /// The runtime places only the members declared here in this interface's vtable, because COM
  /// interop does not carry slots over from a base interface such as _IGCollection.
  /// </summary>
  [ComImport()]
    [GuidAttribute("82F5A9E0-7127-11CF-8357-08003601E5F9")]
    [TypeLibTypeAttribute((short) 4304)]
  public interface GErrors : _IGCollection
  {
      /// <summary>
      /// Count is a 16-bit short, so it tops out at 32767; loops with an int index should compare
      /// against it after widening.
      /// </summary>
      [DispId(0x60010000)]
    short Count { [DispId(0x60010000), MethodImpl(MethodImplOptions.InternalCall)] get; }

      /// <summary>
      /// DispId -4 is the standard new-enum ID. The custom marshaler turns the returned
      /// IEnumVARIANT into an IEnumerator, so foreach works over the collection, but each item
      /// arrives as object and needs a cast to GError.
      /// </summary>
      [MethodImpl(MethodImplOptions.InternalCall), DispId(-4), TypeLibFunc((short)0x40)]
      [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalTypeRef=typeof(EnumeratorToEnumVariantMarshaler))]
    IEnumerator GetEnumerator();
    /// <summary>
    /// The index is boxed into a VARIANT, so an int or a string key both cross as given; which key
    /// forms are valid is decided by the COM object.
    /// </summary>
    [DispId(0)]
    GError this[[In, MarshalAs(UnmanagedType.Struct)]object index] { [DispId(0), MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.Interface)] get; }
  }

  /// <summary>
  /// DefaultMember names Value, which matches DispId 0, so late-bound reads and writes of the field
  /// itself go to Value.
  /// </summary>
  [ComImport(), GuidAttribute("A1596D10-7602-11CF-8357-08003601E5F9"), 
  DefaultMemberAttribute("Value"), TypeLibTypeAttribute((short) 4304)]
  public interface GField
  {
    /// <summary>
    /// Both accessors marshal as VARIANT. Setting null sends an empty VARIANT, while DBNull.Value
    /// sends a null VARIANT, so the two are not interchangeable when clearing a field.
    /// </summary>
    [DispId(0)]
    object Value { [DispId(0), MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.Struct)] get; [DispId(0), MethodImpl(MethodImplOptions.InternalCall)] [param: In, MarshalAs(UnmanagedType.Struct)] set; }

    [DispId(0x60010002)]
    bool AllowZeroLength { [DispId(0x60010002), MethodImpl(MethodImplOptions.InternalCall)] get; [DispId(0x60010002), MethodImpl(MethodImplOptions.InternalCall)] [param: In] set; }

      [DispId(0x60010004)]
    int Attributes { [DispId(0x60010004), MethodImpl(MethodImplOptions.InternalCall)] get; [DispId(0x60010004), MethodImpl(MethodImplOptions.InternalCall)] [param: In] set; }

      [DispId(0x60010006)]
    int CollatingOrder { [DispId(0x60010006), MethodImpl(MethodImplOptions.InternalCall)] get; }

      /// <summary>
      /// Typed as object and carried as a VARIANT, so callers must check the runtime type before
      /// casting.
      /// </summary>
      [DispId(0x60010007)]
    object CoordSystemGUID { [DispId(0x60010007), MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.Struct)] get; [DispId(0x60010007), MethodImpl(MethodImplOptions.InternalCall)] [param: In, MarshalAs(UnmanagedType.Struct)] set; }

      [DispId(0x60010009)]
    bool DataUpdatable { [DispId(0x60010009), MethodImpl(MethodImplOptions.InternalCall)] get; }

      [DispId(0x6001000a)]
    string DefaultValue { [DispId(0x6001000a), MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.BStr)] get; [DispId(0x6001000a), MethodImpl(MethodImplOptions.InternalCall)] [param: In, MarshalAs(UnmanagedType.BStr)] set; }

      [DispId(0x6001000c)]
    string Name { [DispId(0x6001000c), MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.BStr)] get; [DispId(0x6001000c), MethodImpl(MethodImplOptions.InternalCall)] [param: In, MarshalAs(UnmanagedType.BStr)] set; }

      [DispId(0x6001000e)]
    bool Required { [DispId(0x6001000e), MethodImpl(MethodImplOptions.InternalCall)] get; [DispId(0x6001000e), MethodImpl(MethodImplOptions.InternalCall)] [param: In] set; }

      /// <summary>
      /// Size and FieldSize() have separate dispatch IDs and reach different COM members, so code
      /// should not assume they return the same number.
      /// </summary>
      [DispId(0x60010010)]
    int Size { [DispId(0x60010010), MethodImpl(MethodImplOptions.InternalCall)] get; [DispId(0x60010010), MethodImpl(MethodImplOptions.InternalCall)] [param: In] set; }

      [DispId(0x60010012)]
    string SourceDatabase { [DispId(0x60010012), MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.BStr)] get; }

      [DispId(0x60010013)]
    string SourceField { [DispId(0x60010013), MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.BStr)] get; }

      [DispId(0x60010014)]
    string SourceTable { [DispId(0x60010014), MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.BStr)] get; }

      [DispId(0x60010015)]
    int SubType { [DispId(0x60010015), MethodImpl(MethodImplOptions.InternalCall)] get; [DispId(0x60010015), MethodImpl(MethodImplOptions.InternalCall)] [param: In] set; }

      [DispId(0x60010017)]
    short Type { [DispId(0x60010017), MethodImpl(MethodImplOptions.InternalCall)] get; [DispId(0x60010017), MethodImpl(MethodImplOptions.InternalCall)] [param: In] set; }

      /// <summary>
      /// Val crosses as a VARIANT, so the managed value passed decides the variant type the server
      /// receives.
      /// </summary>
      [DispId(0x60010019), MethodImpl(MethodImplOptions.InternalCall)]
      void AppendChunk([In, MarshalAs(UnmanagedType.Struct)] object Val);
      [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6001001a)]
    int FieldSize();
    /// <summary>
    /// Offset and Bytes are 32-bit ints; a call such as GetChunk(0, 4096) asks for a piece starting
    /// at the beginning, and the result's managed type depends on the VARIANT the server returns.
    /// </summary>
    [return: MarshalAs(UnmanagedType.Struct)]
    [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6001001b)]
    object GetChunk([In]int Offset, [In]int Bytes);
    [DispId(0x6001001c), MethodImpl(MethodImplOptions.InternalCall)]
    [return: MarshalAs(UnmanagedType.IDispatch)]
    object GetExtension([In, MarshalAs(UnmanagedType.BStr)] string Name);
  }

  /// <summary>
  /// The members here, including Count and GetEnumerator, fill this interface's own vtable; none
  /// are inherited from _IGDynaCollection at the interop level, so their order must stay as
  /// declared.
  /// </summary>
  [ComImport()]
    [GuidAttribute("034D65A0-76B4-11CF-8357-08003601E5F9")]
    [TypeLibTypeAttribute((short) 4304)]
  public interface GFields : _IGDynaCollection
  {
      [DispId(0x60010000)]
    short Count { [DispId(0x60010000), MethodImpl(MethodImplOptions.InternalCall)] get; }

      [DispId(-4), TypeLibFunc((short)0x40), MethodImpl(MethodImplOptions.InternalCall)]
      [return: MarshalAs(UnmanagedType.CustomMarshaler, 
              MarshalTypeRef=typeof(EnumeratorToEnumVariantMarshaler))]
    IEnumerator GetEnumerator();
    /// <summary>
    /// Object is marshaled as IDispatch, so the argument must be a COM object or a COM-visible
    /// managed object that exposes IDispatch.
    /// </summary>
    [DispId(0x60020000), MethodImpl(MethodImplOptions.InternalCall)]
    void Append([In, MarshalAs(UnmanagedType.IDispatch)]object Object);
    [DispId(0x60020001), MethodImpl(MethodImplOptions.InternalCall)]
    void Delete([In, MarshalAs(UnmanagedType.BStr)] string Name);
    [DispId(0)]
    GField this[[In, MarshalAs(UnmanagedType.Struct)] object index] { [DispId(0), MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.Interface)] get; }
  }
}
