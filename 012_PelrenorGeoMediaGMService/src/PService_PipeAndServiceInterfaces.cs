/*
 * Declares COM interfaces that managed code uses to call into native components: a field's
 * properties, several pipe objects, a geocoding dataset's bounding box, a feature tree view, map
 * view tooltips and automatic panning. Each interface is marked ComImport with a fixed GUID. A
 * cast to one of them is therefore resolved against that GUID, and its members are called through
 * the native object, never through managed bodies. Properties appear as get_/set_ method pairs
 * that share one DispId, and each setter takes its value by reference. Three interfaces declare
 * only a vtable placeholder, so they identify a native interface but expose nothing callable.
 */
namespace Pelrenor.GeoMedia.GMService
{
    using System;
    using System.Runtime.InteropServices;
    using System.Runtime.CompilerServices;

    /// <summary>
    /// Exposes a field's settings as read/write properties: name, geometry type, a coordinate
    /// system identifier, three flags, format, description, field type and precision. Calls bind by
    /// vtable position, so these accessors must stay in exactly this order. Inserting, removing or
    /// reordering one would send every later call to a different native method.
    /// </summary>
    [Guid("7438931A-A25F-11d1-B8AA-00609738317A")]
    [TypeLibType(4304)]
    [ComImport]
    public interface _FieldProperty
    {
        /// <summary>
        /// A property's getter and setter share this DispId, and late-bound callers address the
        /// property through that one number.
        /// </summary>
        [DispId(0x68030009)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_Name();
        /// <summary>
        /// The new value is passed by reference and marshaled in both directions as a BSTR. Callers
        /// must pass a variable rather than a literal, and that variable may hold a changed value
        /// when the call returns.
        /// </summary>
        [DispId(0x68030009)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName]
        void set_Name([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);
        [DispId(0x68030008)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName]
        int get_GeometryType();
        [DispId(0x68030008)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName]
        void set_GeometryType([In, Out] ref int p0);
        [DispId(0x68030007)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_CoordSystemGUID();
        [DispId(0x68030007)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName]
        void set_CoordSystemGUID([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);
        [DispId(0x68030006)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName]
        bool get_PrimaryGeometryFlag();
        [DispId(0x68030006)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName]
        void set_PrimaryGeometryFlag([In, Out] ref bool p0);
        [DispId(0x68030005)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName]
        bool get_Key();
        [DispId(0x68030005)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName]
        void set_Key([In, Out] ref bool p0);
        [DispId(0x68030004)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName]
        bool get_Displayable();
        [DispId(0x68030004)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName]
        void set_Displayable([In, Out] ref bool p0);
        [DispId(0x68030003)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_Format();
        [DispId(0x68030003)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName]
        void set_Format([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);
        [DispId(0x68030002)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_Description();
        [DispId(0x68030002)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName]
        void set_Description([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);
        /// <summary>
        /// Field type and precision cross the boundary as 16-bit shorts, so only values within
        /// short's range can be set or read here.
        /// </summary>
        [DispId(0x68030001)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName]
        short get_FieldType();
        [DispId(0x68030001)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName]
        void set_FieldType([In, Out] ref short p0);
        [DispId(0x68030000)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName]
        short get_Precision();
        [DispId(0x68030000)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName]
        void set_Precision([In, Out] ref short p0);
    }

    /// <summary>
    /// Only a placeholder is declared, so a reference of this type can identify the native
    /// interface through its GUID but offers no member to call.
    /// </summary>
    [TypeLibType(4304)]
    [Guid("74389329-A25F-11D1-B8AA-00609738317A")]
    [ComImport]
    public interface _GraphicsTextPipe
    {
        /// <summary>
        /// Reserves native vtable slots without a managed entry point, so it cannot be invoked to
        /// do useful work.
        /// </summary>
        [SpecialName]
        void _VtblGap7_3();
    }

    /// <summary>
    /// Like the interface above, it declares only a slot placeholder and serves for type identity
    /// alone.
    /// </summary>
    [Guid("A6948F25-E6BA-11D2-A077-0800368EFF02")]
    [TypeLibType(4304)]
    [ComImport]
    public interface _GeometryInfoPipeCls
    {
        [SpecialName]
        void _VtblGap7_3();
    }

    [TypeLibType(4304)]
    [Guid("359AADC3-8505-4C27-BC4D-BE56E2B126D3")]
    [ComImport]
    public interface _GeocodingDataset
    {
        /// <summary>
        /// The four extents are passed by reference in both directions, so the callee can write
        /// into the caller's variables, which C# requires to be assigned first. The result comes
        /// back as a VARIANT, which surfaces here as object and may hold any boxed value or null.
        /// </summary>
        [DispId(0x60030009)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Struct)]
        object GetBoundingBox([In, Out] ref double xMin, [In, Out] ref double yMin, [In, Out] ref double xMax, [In, Out] ref double yMax);
    }

    /// <summary>
    /// Pairs an Application property, marshaled as IDispatch, with a Populate call that receives a
    /// control object.
    /// </summary>
    [TypeLibType(4304)]
    [Guid("C2325999-42E3-48F9-8C54-0F7D648AB31F")]
    [ComImport]
    public interface _FeatureTreeviewService
    {
        /// <summary>
        /// The application object goes across by reference as IDispatch, so the native side can
        /// both read and replace the caller's reference.
        /// </summary>
        [DispId(0x68030003)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName]
        void set_Application([In, Out, MarshalAs(UnmanagedType.IDispatch)] ref object p0);
        [DispId(0x68030003)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        object get_Application();
        /// <summary>
        /// The control is passed by reference as IDispatch. The argument must be a variable holding
        /// a COM-visible object, and the callee may swap the reference it holds.
        /// </summary>
        [DispId(0x60030004)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Populate([In, Out, MarshalAs(UnmanagedType.IDispatch)] ref object oControl);
    }

    [TypeLibType(4304)]
    [Guid("B18AFF3A-66E7-4B48-BD94-8A65881CBB0E")]
    [ComImport]
    public interface _MapViewTooltip
    {
        /// <summary>
        /// The located-objects collection is passed in only, as a native interface pointer, and
        /// nothing comes back through it.
        /// </summary>
        [DispId(0x60030000)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void ProcessTooltip([In, MarshalAs(UnmanagedType.Interface)] Pelrenor.GeoMedia.PView.LocatedObjectsCollection myLocatedObjects);
    }

    /// <summary>
    /// Declares only a slot placeholder, so it is usable only for casting and identity checks.
    /// </summary>
    [TypeLibType(4304)]
    [Guid("F3DE2198-6FC2-11D5-9276-0000E22B9EF0")]
    [ComImport]
    public interface _GMGeometryInfoPipe
    {
        [SpecialName]
        void _VtblGap7_3();
    }

    [TypeLibType(4304)]
    [Guid("A6948F28-E6BA-11D2-A077-0800368EFF02")]
    [ComImport]
    public interface _CoordGeocodePipe
    {
        /// <summary>
        /// Keeps each accessor below at its native vtable slot. Removing it would shift every
        /// following call onto the wrong native method.
        /// </summary>
        [SpecialName]
        void _VtblGap7_3();
        /// <summary>
        /// The coordinate system and input recordset are passed as interface pointers by reference,
        /// so a setter can read the caller's reference and also replace it.
        /// </summary>
        [DispId(0x68030007)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName]
        void set_CoordSystem([In, Out, MarshalAs(UnmanagedType.Interface)] ref Pelrenor.GeoMedia.PCSS.CoordSystem p0);
        [SpecialName]
        [DispId(0x68030007)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        Pelrenor.GeoMedia.PCSS.CoordSystem get_CoordSystem();
        [DispId(0x68030006)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName]
        void set_InputRecordset([In, Out, MarshalAs(UnmanagedType.Interface)] ref Pelrenor.GeoMedia.PDBPipe.GRecordset p0);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(0x68030006)]
        [SpecialName]
        Pelrenor.GeoMedia.PDBPipe.GRecordset get_InputRecordset();
        /// <summary>
        /// The two input coordinate field names, the height field name and the output geometry and
        /// status field names all follow the same pattern. Each is a BSTR getter paired with a
        /// by-reference setter under a shared DispId.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(0x68030005)]
        [SpecialName]
        void set_InputFirstCoordFieldName([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName]
        [DispId(0x68030005)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_InputFirstCoordFieldName();
        [DispId(0x68030004)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName]
        void set_InputSecondCoordFieldName([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);
        [return: MarshalAs(UnmanagedType.BStr)]
        [DispId(0x68030004)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName]
        string get_InputSecondCoordFieldName();
        [DispId(0x68030003)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName]
        void set_InputHeightFieldName([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);
        [return: MarshalAs(UnmanagedType.BStr)]
        [SpecialName]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(0x68030003)]
        string get_InputHeightFieldName();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(0x68030002)]
        [SpecialName]
        void set_OutputGeometryFieldName([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);
        [SpecialName]
        [return: MarshalAs(UnmanagedType.BStr)]
        [DispId(0x68030002)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        string get_OutputGeometryFieldName();
        [DispId(0x68030001)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName]
        void set_OutputStatusFieldName([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);
        [DispId(0x68030001)]
        [SpecialName]
        [return: MarshalAs(UnmanagedType.BStr)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        string get_OutputStatusFieldName();
    }

    /// <summary>
    /// Declares three plain methods and no properties. Their DispIds are not consecutive, so
    /// late-bound callers must use exactly the values given here.
    /// </summary>
    [Guid("74389326-A25F-11D1-B8AA-00609738317A")]
    [TypeLibType(4304)]
    [ComImport]
    public interface _AutoPanService
    {
        /// <summary>
        /// The window coordinates go across by value as 32-bit integers, so nothing is written back
        /// to the caller.
        /// </summary>
        [DispId(0x60030007)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void AutoPan([In] int WindowX, [In] int WindowY);
        [DispId(0x60030008)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void DisplayAutoPanZone([In] bool DisplayToggle);
        /// <summary>
        /// TypeLibFunc only records this method's type-library flags beside its DispId; it does not
        /// change how the call is made from managed code.
        /// </summary>
        [DispId(0x6003000a)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [TypeLibFunc(0x40)]
        void TimerExpired();
    }
}
