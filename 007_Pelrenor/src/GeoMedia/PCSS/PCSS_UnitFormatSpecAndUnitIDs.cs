/*
 * Declares the COM interop contracts through which managed code reaches a unit formatting object
 * and collections of unit IDs. IGMUnitFormatSpec2 holds a unit name, a precision and display
 * options for each kind of measurement, and converts values and points to and from text.
 * IGMUnitIDs gives a count, indexed access and a .NET enumerator over integer IDs, and IGMUnitIDs2
 * adds a write-only _Filter after repeating those members. No state is kept on the managed side;
 * every call goes to the COM object. Declaration order and DispIds must match the COM type
 * library, because they fix the vtable slots and late-bound IDs.
 */
namespace Pelrenor.GeoMedia.PCSS
{
    using System;
    using System.Collections;
    using System.Reflection;
    using System.Runtime.InteropServices;

    /// <summary>
    /// Dual interface, so early-bound callers reach members by vtable slot in declaration order and
    /// late-bound callers reach them by DispId. Moving, inserting or removing a member shifts every
    /// later slot.
    /// </summary>
    [ComImport, TypeLibType((short) 0x110), InterfaceType(ComInterfaceType.InterfaceIsDual), Guid("477E9884-2C6C-4BE1-B954-97E5F60EE536")]
    public interface IGMUnitFormatSpec2 : IGMUnitFormatSpec
    {
        /// <summary>
        /// Each unit property is passed as a BSTR. The setter's In marks the string as going one
        /// way, to the COM object.
        /// </summary>
        [DispId(3)]
        string ProjUnit { [return: MarshalAs(UnmanagedType.BStr)] get; [param: In, MarshalAs(UnmanagedType.BStr)] set; }
        [DispId(4)]
        string GeogUnit { [return: MarshalAs(UnmanagedType.BStr)] get; [param: In, MarshalAs(UnmanagedType.BStr)] set; }
        [DispId(5)]
        string GeocUnit { [return: MarshalAs(UnmanagedType.BStr)] get; [param: In, MarshalAs(UnmanagedType.BStr)] set; }
        [DispId(6)]
        string PaperUnit { [return: MarshalAs(UnmanagedType.BStr)] get; [param: In, MarshalAs(UnmanagedType.BStr)] set; }
        [DispId(7)]
        string HeightUnit { [return: MarshalAs(UnmanagedType.BStr)] get; [param: In, MarshalAs(UnmanagedType.BStr)] set; }
        [DispId(8)]
        string PaperHeightUnit { [return: MarshalAs(UnmanagedType.BStr)] get; [param: In, MarshalAs(UnmanagedType.BStr)] set; }
        [DispId(9)]
        string ZHeightUnit { [return: MarshalAs(UnmanagedType.BStr)] get; [param: In, MarshalAs(UnmanagedType.BStr)] set; }
        [DispId(10)]
        string DistUnit { [return: MarshalAs(UnmanagedType.BStr)] get; [param: In, MarshalAs(UnmanagedType.BStr)] set; }
        [DispId(11)]
        string PaperDistUnit { [return: MarshalAs(UnmanagedType.BStr)] get; [param: In, MarshalAs(UnmanagedType.BStr)] set; }
        [DispId(12)]
        string AngUnit { [return: MarshalAs(UnmanagedType.BStr)] get; [param: In, MarshalAs(UnmanagedType.BStr)] set; }
        [DispId(13)]
        string AzimuthUnit { [return: MarshalAs(UnmanagedType.BStr)] get; [param: In, MarshalAs(UnmanagedType.BStr)] set; }
        [DispId(14)]
        string AreaUnit { [return: MarshalAs(UnmanagedType.BStr)] get; [param: In, MarshalAs(UnmanagedType.BStr)] set; }
        [DispId(15)]
        string PaperAreaUnit { [return: MarshalAs(UnmanagedType.BStr)] get; [param: In, MarshalAs(UnmanagedType.BStr)] set; }
        [DispId(0x10)]
        string VolumeUnit { [return: MarshalAs(UnmanagedType.BStr)] get; [param: In, MarshalAs(UnmanagedType.BStr)] set; }
        [DispId(0x11)]
        string TimeUnit { [return: MarshalAs(UnmanagedType.BStr)] get; [param: In, MarshalAs(UnmanagedType.BStr)] set; }
        /// <summary>
        /// The precision DispIds follow the unit DispIds in the same order, offset by 15. For
        /// example, ProjUnit 3 pairs with ProjPrec 0x12 (18), and DistUnit 10 pairs with DistPrec
        /// 0x19 (25).
        /// </summary>
        [DispId(0x12)]
        int ProjPrec { get; [param: In] set; }
        [DispId(0x13)]
        int GeogPrec { get; [param: In] set; }
        [DispId(20)]
        int GeocPrec { get; [param: In] set; }
        [DispId(0x15)]
        int PaperPrec { get; [param: In] set; }
        [DispId(0x16)]
        int HeightPrec { get; [param: In] set; }
        [DispId(0x17)]
        int PaperHeightPrec { get; [param: In] set; }
        [DispId(0x18)]
        int ZHeightPrec { get; [param: In] set; }
        [DispId(0x19)]
        int DistPrec { get; [param: In] set; }
        [DispId(0x1a)]
        int PaperDistPrec { get; [param: In] set; }
        [DispId(0x1b)]
        int AngPrec { get; [param: In] set; }
        [DispId(0x1c)]
        int AzimuthPrec { get; [param: In] set; }
        [DispId(0x1d)]
        int AreaPrec { get; [param: In] set; }
        [DispId(30)]
        int PaperAreaPrec { get; [param: In] set; }
        [DispId(0x1f)]
        int VolumePrec { get; [param: In] set; }
        [DispId(0x20)]
        int TimePrec { get; [param: In] set; }
        /// <summary>
        /// These enum-typed options carry their values across as the integer values of the
        /// constants enums.
        /// </summary>
        [DispId(0x21)]
        CSGeographicOrderConstants GeogCoordOrd { get; [param: In] set; }
        [DispId(0x22)]
        CSGeographicHemisphereOptionConstants GeogHemiOpt { get; [param: In] set; }
        [DispId(0x23)]
        CSLongitudeNormalizationConstants LonNormOpt { [TypeLibFunc(0x40)] get; [TypeLibFunc(0x40)] [param: In] set; }
        [DispId(0x24)]
        CSProjectionQuadrantConstants ProjQuadrantOpt { get; [param: In] set; }
        [DispId(0x25)]
        CSHeightDisplayConstants HeightDisplayOpt { get; [param: In] set; }
        [DispId(0x26)]
        CSHeightDirectionConstants HeightDirectionOpt { [TypeLibFunc(0x40)] get; [TypeLibFunc(0x40)] [param: In] set; }
        [DispId(0x27)]
        CSNegativeSuppressionLongitudeConstants MinusSuppresLonOpt { [TypeLibFunc(0x40)] get; [TypeLibFunc(0x40)] [param: In] set; }
        [DispId(40)]
        CSNegativeSuppressionHeightConstants MinusSuppresHeightOpt { [TypeLibFunc(0x40)] get; [TypeLibFunc(0x40)] [param: In] set; }
        /// <summary>
        /// No PreserveSig is set, so a failing HRESULT from the COM side surfaces as an exception
        /// rather than a return code. The parsed number comes back only through the out parameter.
        /// </summary>
        void ParseValueString([In] CSValueStringConstants ValueStringType, [In, MarshalAs(UnmanagedType.BStr)] string ValueString, out double Value);
        /// <summary>
        /// A point string parses into three doubles at once. Which parts the text must carry is
        /// decided by PointStringType on the COM side.
        /// </summary>
        void ParsePointString([In] CSPointStringConstants PointStringType, [In, MarshalAs(UnmanagedType.BStr)] string PointString, out double X, out double Y, out double Z);
        /// <summary>
        /// Formatting is the reverse direction of ParseValueString. It uses the same
        /// CSValueStringConstants selector, and the text comes back through an out BSTR.
        /// </summary>
        void FormatValueString([In] CSValueStringConstants ValueStringType, [In] double Value, [MarshalAs(UnmanagedType.BStr)] out string ValueString);
        void FormatPointString([In] CSPointStringConstants PointStringType, [In] double X, [In] double Y, [In] double Z, [MarshalAs(UnmanagedType.BStr)] out string PointString);
        void GetPointDescription([In] CSPointStringConstants PointStringType, [In] CSDescriptionConstants DescriptionType, [MarshalAs(UnmanagedType.BStr)] out string DescriptionString);
        /// <summary>
        /// These members are declared after the methods above, so their vtable slots come after
        /// those methods. Their DispIds continue from 40 at 0x29.
        /// </summary>
        [DispId(0x29)]
        CSAzimuthStartConstants AzimuthStart { get; [param: In] set; }
        [DispId(0x2a)]
        CSAzimuthDirectionConstants AzimuthDirection { get; [param: In] set; }
        [DispId(0x2b)]
        string BearingUnit { [return: MarshalAs(UnmanagedType.BStr)] get; [param: In, MarshalAs(UnmanagedType.BStr)] set; }
        [DispId(0x2c)]
        int BearingPrec { get; [param: In] set; }
        [DispId(0x2d)]
        CSSReferenceSpaceConstants MeasurementReferenceSpace { get; [param: In] set; }
        /// <summary>
        /// The destination is marshaled as an IDispatch pointer, so the caller must pass an object
        /// the runtime can expose through IDispatch.
        /// </summary>
        void CopyTo([In, MarshalAs(UnmanagedType.IDispatch)] object UnitFormatSpecDest);
        /// <summary>
        /// The array travels in both directions by reference, so the callee may hand back a
        /// different array. Read it from the variable after the call.
        /// </summary>
        [TypeLibFunc(0x40)]
        void FormatUnitFormatSpecTableRow([In, Out] ref Array RowFormat);
        /// <summary>
        /// Here the array is passed in only, and nothing is written back to the caller's variable.
        /// </summary>
        [TypeLibFunc(0x40)]
        void LoadFromUnitFormatSpecTableRow([In] Array RowFormat);
    }

    /// <summary>
    /// DefaultMember("Item") lets late-bound callers index the collection without naming Item.
    /// </summary>
    [ComImport, TypeLibType((short) 0x110), Guid("116F4080-E3D7-11CF-AF86-08003601E529"), InterfaceType(ComInterfaceType.InterfaceIsDual), DefaultMember("Item")]
    public interface IGMUnitIDs
    {
        [DispId(1)]
        int Count { get; }
        /// <summary>
        /// Write-only: this interface gives no way to read the value back.
        /// </summary>
        [DispId(2)]
        UnitTypeConstants _UnitType { [TypeLibFunc(0x40)] [param: In] set; }
        /// <summary>
        /// Returns the integer ID stored at the given position.
        /// </summary>
        int Item([In] int index);
        /// <summary>
        /// The custom marshaler turns the COM IEnumVARIANT into a .NET IEnumerator, so foreach
        /// works on the collection.
        /// </summary>
        [TypeLibFunc(0x40)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        IEnumerator GetEnumerator();
    }

    /// <summary>
    /// An interop interface does not inherit its base's vtable slots. The base members are
    /// redeclared here ahead of _Filter, in the base's order, because this order fixes the slots.
    /// </summary>
    [ComImport, TypeLibType((short)0x110), Guid("10336D08-1C3F-4415-B6A9-D523C90C2474"), DefaultMember("Item"), InterfaceType(ComInterfaceType.InterfaceIsDual)]
    public interface IGMUnitIDs2 : PCSS.IGMUnitIDs
    {
        /// <summary>
        /// Same DispId 1 as in the base. Keeping it equal keeps late-bound calls consistent across
        /// both interfaces.
        /// </summary>
        [DispId(1)]
        int Count
        {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
        }

        [DispId(2)]
        PCSS.UnitTypeConstants _UnitType
        {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [TypeLibFunc((short)64)]
            [param: In]
            set;
        }

        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int Item([In] int index);

        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [TypeLibFunc((short)64)]
        System.Collections.IEnumerator GetEnumerator();

        /// <summary>
        /// Set-only, and the object is marshaled as a VARIANT (UnmanagedType.Struct). Because it is
        /// declared last, it takes the slot after GetEnumerator.
        /// </summary>
        [DispId(3)]
        object _Filter
        {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [TypeLibFunc((short)64)]
            [param: In]
            [param: MarshalAs(UnmanagedType.Struct)]
            set;
        }
    }
}
