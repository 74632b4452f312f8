/*
 * Declares .NET interop bindings for a COM style and rendering library: imported interfaces and
 * coclasses whose extern members the runtime forwards to the COM objects, plus enums and
 * constant-holding classes that name integer and double values. No member has a managed body, and
 * MarshalAs attributes fix each argument's COM form (IDispatch, interface pointer, BSTR or
 * VARIANT). Both collection classes expose a DispId -4 enumerator that the
 * EnumeratorToEnumVariantMarshaler turns into an IEnumerator, so foreach works over them. Any enum
 * handed to a COM member travels as its underlying integer, so changing a declared value changes
 * what the COM side receives.
 */
using System;
using System.Collections;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace Pelrenor.GeoMedia.PView
{
    /// <summary>
    /// Dual COM interface: callers bind either late through these DispIds or through the vtable.
    /// For vtable calls the runtime lays out slots from the members declared here, in order, so
    /// reordering, inserting or deleting a member shifts every later slot and sends calls to the
    /// wrong COM method.
    /// </summary>
    [ComImport, TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable), Guid("22D7D3E1-4D61-11D0-A1EA-080036122003")]
    public interface RecordsetObject : _DGMObject
    {
        /// <summary>
        /// The argument crosses as an IDispatch pointer, and the comparison itself runs inside the
        /// COM object.
        /// </summary>
        [DispId(0x60020000), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        bool IsEqual([In, MarshalAs(UnmanagedType.IDispatch)] object Object);

        /// <summary>
        /// Get and set share one DispId, as COM property accessors do; the value crosses as a plain
        /// interface pointer rather than IDispatch, and assigning null sends a null pointer.
        /// </summary>
        [DispId(0x60030000)]
        Pelrenor.GeoMedia.PDBPipe.GRecordset Recordset { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60030000)] [return: MarshalAs(UnmanagedType.Interface)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60030000)] [param: In, MarshalAs(UnmanagedType.Interface)] set; }

        /// <summary>
        /// The name crosses as a BSTR in both directions, and a null string marshals as a null
        /// BSTR.
        /// </summary>
        [DispId(0x60030002)]
        string GeometryFieldName { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] [return: MarshalAs(UnmanagedType.BStr)] [DispId(0x60030002)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60030002)] [param: In, MarshalAs(UnmanagedType.BStr)] set; }

        /// <summary>
        /// Read-only; each read is a fresh COM call, so two reads can differ if the set changes
        /// between them.
        /// </summary>
        [DispId(0x60030004)]
        int Count { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60030004)] get; }

        /// <summary>
        /// Takes the object in the same IDispatch form as IsEqual; the membership rule lives in the
        /// COM object.
        /// </summary>
        [DispId(0x60030005), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        bool IsMember([In, MarshalAs(UnmanagedType.IDispatch)] object pObject);
        /// <summary>
        /// Returns nothing, so a caller that needs to know whether anything was removed has to
        /// compare IsMember or Count before and after.
        /// </summary>
        [DispId(0x60030006), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Remove([In, MarshalAs(UnmanagedType.IDispatch)] object pObject);
        [DispId(0x60030007)]
        string Type { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] [return: MarshalAs(UnmanagedType.BStr)] [DispId(0x60030007)] get; }
    }

    /// <summary>
    /// Creatable hidden coclass with no generated class interface: new activates the COM object by
    /// this CLSID, and members are reached through the implemented interfaces. All ten members
    /// below are hidden in the type library (TypeLibFunc 0x40).
    /// </summary>
    [ComImport, ClassInterface(ClassInterfaceType.None), Guid("F8DA99D1-0769-11D0-A5CA-080036534602"), TypeLibType(TypeLibTypeFlags.FCanCreate | TypeLibTypeFlags.FHidden)]
    public class RenderStyleServiceClass : _DGMRenderStyleService, RenderStyleService
    {
        [TypeLibFunc(0x40), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020010)]
        public virtual extern void BeginDraw();
        /// <summary>
        /// The class has no managed fields, so whatever state links BeginDraw, the draw calls and
        /// EndDraw lives inside the COM object.
        /// </summary>
        [DispId(0x60020011), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), TypeLibFunc(0x40)]
        public virtual extern void Draw([In, MarshalAs(UnmanagedType.IDispatch)] object pGeometry, [In, MarshalAs(UnmanagedType.IDispatch)] object pStyle);
        [DispId(0x60020012), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), TypeLibFunc(0x40)]
        public virtual extern void DrawSamplePoint([In, MarshalAs(UnmanagedType.IDispatch)] object pStyle);
        /// <summary>
        /// The shape is an untyped optional VARIANT, so callers may leave it out or pass any
        /// integer; a boxed enum value arrives as its integer.
        /// </summary>
        [TypeLibFunc(0x40), DispId(0x60020013), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void DrawSampleLine([MarshalAs(UnmanagedType.IDispatch), In] object pStyle, [In, Optional, MarshalAs(UnmanagedType.Struct)] object enumLinearShape);
        [TypeLibFunc(0x40), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020014)]
        public virtual extern void DrawSampleArea([In, MarshalAs(UnmanagedType.IDispatch)] object pStyle, [Optional, In, MarshalAs(UnmanagedType.Struct)] object enumAreaShape);
        /// <summary>
        /// The area shape comes before the linear shape; because both are untyped VARIANTs,
        /// swapping them still compiles.
        /// </summary>
        [TypeLibFunc(0x40), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020015)]
        public virtual extern void DrawSampleAnySpatial([In, MarshalAs(UnmanagedType.IDispatch)] object pStyle, [MarshalAs(UnmanagedType.Struct), In, Optional] object enumAreaShape, [MarshalAs(UnmanagedType.Struct), Optional, In] object enumLinearShape);
        /// <summary>
        /// The text goes in an optional VARIANT, so a managed string passed here arrives as a
        /// VARIANT holding a BSTR.
        /// </summary>
        [TypeLibFunc(0x40), DispId(0x60020016), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void DrawSampleText([MarshalAs(UnmanagedType.IDispatch), In] object pStyle, [Optional, In, MarshalAs(UnmanagedType.Struct)] object bstrText);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), TypeLibFunc(0x40), DispId(0x60020017)]
        public virtual extern void EndDraw();
        /// <summary>
        /// The result comes back as a VARIANT, so callers must cast the returned object to whatever
        /// type the COM object stores in it.
        /// </summary>
        [DispId(0x00000015), TypeLibFunc(0x40), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Struct)]
        public virtual extern object GetRenderOffset([In, MarshalAs(UnmanagedType.IDispatch)] object pStyle, [Optional, MarshalAs(UnmanagedType.Struct), In] object bstrText);
        /// <summary>
        /// enumPointMode is a typed enum that crosses as its underlying integer, while the text
        /// stays an optional VARIANT like the one GetRenderOffset takes.
        /// </summary>
        [TypeLibFunc(0x40), DispId(0x00000016), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void AdjustScaleAndSize([In, MarshalAs(UnmanagedType.IDispatch)] object pStyle, [In] PointModeConstants enumPointMode, [MarshalAs(UnmanagedType.Struct), Optional, In] object bstrText);
    }

    /// <summary>
    /// Creatable hidden coclass made with new through its CLSID; Copy is its only member of its
    /// own.
    /// </summary>
    [ComImport, TypeLibType(TypeLibTypeFlags.FCanCreate | TypeLibTypeFlags.FHidden), ClassInterface(ClassInterfaceType.None), Guid("A3745384-E404-11CF-99AF-08003601E42C")]
    public class SimpleDashedStyleClass : _DGMSimpleDashedStyle, SimpleDashedStyle
    {
        /// <summary>
        /// pNewStyle is passed by reference in both directions, so the callee can read the object
        /// the caller supplies and can replace the caller's variable with another object.
        /// </summary>
        [DispId(0x60020001), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void Copy([In, Out, MarshalAs(UnmanagedType.IDispatch)] ref object pNewStyle);
    }

    [ComImport, TypeLibType(TypeLibTypeFlags.FCanCreate | TypeLibTypeFlags.FHidden), Guid("F016B916-DE4D-11CF-99AE-08003601E42C"), ClassInterface(ClassInterfaceType.None)]
    public class SimpleSolidFillClass : _DGMSimpleSolidFill, SimpleSolidFill
    {
        /// <summary>
        /// Same in/out IDispatch contract as SimpleDashedStyleClass.Copy: the caller's variable may
        /// be replaced on return.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020001)]
        public virtual extern void Copy([In, Out, MarshalAs(UnmanagedType.IDispatch)] ref object pNewStyle);
    }

    [ComImport, Guid("F016B915-DE4D-11CF-99AE-08003601E42C"), ClassInterface(ClassInterfaceType.None), TypeLibType(TypeLibTypeFlags.FCanCreate | TypeLibTypeFlags.FHidden)]
    public class SimpleSolidLineClass : _DGMSimpleSolidLine, SimpleSolidLine
    {
        /// <summary>
        /// Same in/out contract as the other Copy methods; the Out and In flags in a different
        /// order mean the same thing.
        /// </summary>
        [DispId(0x60020001), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void Copy([Out, In, MarshalAs(UnmanagedType.IDispatch)] ref object pNewStyle);
    }

    /// <summary>
    /// ComConversionLoss records that the importer could not carry every type-library detail into
    /// this declaration; its two methods exchange raw buffers through a ref byte and an IntPtr.
    /// </summary>
    [ComImport, ComConversionLoss, TypeLibType(TypeLibTypeFlags.FCanCreate | TypeLibTypeFlags.FHidden), ClassInterface(ClassInterfaceType.None), Guid("3A7CE294-52D5-4F85-B788-01238CBA7C5D")]
    public class SimplifyClass : ISimplify, Simplify
    {
        /// <summary>
        /// ref byte passes the address of one byte, so callers hand in the first element of a
        /// buffer plus its length. For a 64-byte blob that is AddGeometry(ref blob[0], 64, ref id),
        /// and the address stays valid only for the call. An empty array has no element 0, so ref
        /// blob[0] throws before any COM call. featureID is by reference and may be read or
        /// written.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(1)]
        public virtual extern void AddGeometry(ref byte DataPointer, int DataByteSize, ref int featureID);
        /// <summary>
        /// DataPointer is an unmanaged address the caller supplies, so the buffer must already
        /// exist and stay allocated through the call; DataByteSize is by reference, so its value
        /// can change across the call.
        /// </summary>
        [DispId(2), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void GetGeometry(int featureID, IntPtr DataPointer, ref int DataByteSize);
    }

    /// <summary>
    /// Values start at 1, so default(SortOrderConstants), which is 0, is not a named member.
    /// </summary>
    public enum SortOrderConstants
    {
        gmtcsSortAscending = 1,
        gmtcsSortDescending = 2
    }

    /// <summary>
    /// Values are implicit: gmlesmCount is 0 and gmlesmCountPercent is 1, so a default-initialized
    /// field reads as gmlesmCount, and inserting a member ahead of them would renumber both.
    /// </summary>
    public enum StatisticsModeConstants
    {
        gmlesmCount,
        gmlesmCountPercent
    }

    /// <summary>
    /// Positions run 1 to 9 row by row from top-left, with 0 for origin. Row r and column c (each 0
    /// to 2) give 3r + c + 1, so CenterRight is 3·1 + 2 + 1 = 6. StyleConstants uses the same 1 to
    /// 9 numbers for its alignment members, so a cast between the two keeps the position.
    /// </summary>
    [Guid("09713490-9D72-11D5-9283-0000E22B9EF0")]
    public enum StyleAlignmentConstants
    {
        gmgroAlignmentOrigin = 0,
        gmgroAlignmentTopLeft = 1,
        gmgroAlignmentTopCenter = 2,
        gmgroAlignmentTopRight = 3,
        gmgroAlignmentCenterLeft = 4,
        gmgroAlignmentCenterCenter = 5,
        gmgroAlignmentCenterRight = 6,
        gmgroAlignmentBottomLeft = 7,
        gmgroAlignmentBottomCenter = 8,
        gmgroAlignmentBottomRight = 9
    }

    /// <summary>
    /// Abstract class holding only int constants, so it is never instantiated. Each flag sits in
    /// its own hex digit (1, 0x10, 0x100, 0x1000), so flags combine with |: point and text give
    /// 0x1001. A test such as (mask &amp; gmsAnyLinear) != 0 isolates one kind, and gmsAnyNone (0)
    /// matches no flag.
    /// </summary>
    public abstract class StyleAnyStyleBitmaskConstants
    {
        public const int gmsAnyAreal = 0x100;
        public const int gmsAnyLinear = 0x10;
        public const int gmsAnyNone = 0;
        public const int gmsAnyPoint = 1;
        public const int gmsAnyText = 0x1000;
    }

    /// <summary>
    /// Declared out of numeric order: record is 1, style 2, index 3, and 0 has no name.
    /// </summary>
    [Guid("09713486-9D72-11D5-9283-0000E22B9EF0")]
    public enum StyleCollectionRenderByConstants
    {
        gmgroCollectionRenderByIndex = 3,
        gmgroCollectionRenderByRecord = 1,
        gmgroCollectionRenderByStyle = 2
    }

    /// <summary>
    /// One enum mixes several families whose numbers overlap: 5 is gmsAlignmentCenterCenter,
    /// gmsClassAny, gmsFPCrossHatch and gmsLinearShortDashed at once. A stored value only means
    /// something together with the property it is used for, and Enum.ToString on it may return a
    /// name from any family.
    /// </summary>
    public enum StyleConstants
    {
        gmsAlignmentBottomCenter = 8,
        gmsAlignmentBottomLeft = 7,
        gmsAlignmentBottomRight = 9,
        gmsAlignmentCenterCenter = 5,
        gmsAlignmentCenterLeft = 4,
        gmsAlignmentCenterRight = 6,
        gmsAlignmentTopCenter = 2,
        gmsAlignmentTopLeft = 1,
        gmsAlignmentTopRight = 3,
        gmsClassAny = 5,
        gmsClassAreal = 3,
        gmsClassLinear = 2,
        gmsClassMulti = 6,
        gmsClassNone = 0,
        gmsClassPoint = 1,
        gmsClassText = 4,
        gmsFillModeEnhanced = 1,
        gmsFillModeStandard = 0,
        gmsFlat = 2,
        gmsFPBDiagonalHatch = 4,
        gmsFPCrossHatch = 5,
        gmsFPDiagCrossHatch = 6,
        gmsFPFDiagonalHatch = 3,
        gmsFPHoneycomb = 7,
        gmsFPHorizontalHatch = 2,
        gmsFPSolid = 0,
        gmsFPVerticalHatch = 1,
        gmsHandleModeOutline = 1,
        gmsHandleModeSolid = 0,
        gmsHandleShapeCircle = 1,
        gmsHandleShapeCross = 4,
        gmsHandleShapeSquare = 0,
        gmsHandleShapeSquareCross = 6,
        gmsHandleShapeSquareX = 7,
        gmsHandleShapeTriangleDown = 3,
        gmsHandleShapeTriangleUp = 2,
        gmsHandleShapeX = 5,
        /// <summary>
        /// Dash members span 0 to 13 plus gmsLinearCustom at 32767, so a range check of 0 to 13
        /// would exclude the custom value.
        /// </summary>
        gmsLinearCustom = 32767,

        /// <summary>
        /// Hidden members (TypeLibVar 0x40) that share values with visible ones: this equals
        /// gmsLinearMediumDashDoubleDot (6), and gmsLinearDotDashed equals gmsLinearMediumDashDot
        /// (4), so either name yields the same integer.
        /// </summary>
        [TypeLibVar(0x40)]
        gmsLinearDashDoubleDot = 6,

        [TypeLibVar(0x40)]
        gmsLinearDotDashed = 4,
        gmsLinearDotted = 1,
        gmsLinearLongDashDoubleDot = 9,
        gmsLinearLongDashDoubleMediumDash = 13,
        gmsLinearLongDashed = 3,
        gmsLinearLongDashMediumDash = 12,
        gmsLinearLongDashShortDash = 7,
        gmsLinearLongDashSingleDot = 8,
        gmsLinearLongDashTripleDot = 10,
        gmsLinearMediumDashDot = 4,
        gmsLinearMediumDashDoubleDot = 6,
        gmsLinearMediumDashed = 2,
        gmsLinearMediumDashShortDash = 11,
        gmsLinearModeShowBackground = 1,
        gmsLinearModeShowBoth = 2,
        gmsLinearModeShowForeground = 0,
        gmsLinearShortDashed = 5,
        gmsLinearSolid = 0,
        gmsRotationRuleAbsolute = 1,
        gmsRotationRuleRelative = 2,
        gmsRound = 1,
        gmsStyleUnitsPaper = 1,
        gmsStyleUnitsPaperAsNonscaling = 3,
        gmsStyleUnitsView = 2
    }

    /// <summary>
    /// Creatable hidden coclass; the int that DoModal returns is produced by the COM dialog.
    /// </summary>
    [ComImport, ClassInterface(ClassInterfaceType.None), Guid("A3745388-E404-11CF-99AF-08003601E42C"), TypeLibType(TypeLibTypeFlags.FCanCreate | TypeLibTypeFlags.FHidden)]
    public class StyleCreationDialogClass : _DGMStyleCreationDialog, StyleCreationDialog
    {
        [DispId(0x60020001), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int DoModal();
    }

    /// <summary>
    /// There is no member with value 1. The three values match the flat, round and triangle members
    /// of StyleLineCapConstants (0, 2, 3), so casting a dash cap to a line cap keeps its name.
    /// </summary>
    [Guid("09713492-9D72-11D5-9283-0000E22B9EF0")]
    public enum StyleDashCapConstants
    {
        gmgroDashCapFlat = 0,
        gmgroDashCapRound = 2,
        gmgroDashCapTriangle = 3
    }

    /// <summary>
    /// ComSourceInterfaces takes a null-separated list ending in a double null. Through
    /// _StyleDefinitionEvents_Event, managed code subscribes to the COM events with += on this
    /// class. Unlike the coclasses above, it is creatable without being hidden.
    /// </summary>
    [ComImport, ClassInterface(ClassInterfaceType.None), ComSourceInterfaces("Pelrenor.GeoMedia.PView._StyleDefinitionEvents\0\0"), Guid("09713454-9D72-11D5-9283-0000E22B9EF0"), TypeLibType(TypeLibTypeFlags.FCanCreate)]
    public class StyleDefinitionClass : _StyleDefinition, StyleDefinition, _StyleDefinitionEvents_Event
    {
        /// <summary>
        /// CreateLink and Copy each return a StyleDefinition interface wrapped for managed use; how
        /// the result relates to this definition is decided by the COM object.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(7)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern StyleDefinition CreateLink();
        [DispId(8), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern StyleDefinition Copy();

        /// <summary>
        /// Read-only accessors; each get is a COM round trip that returns an interface wrapper.
        /// </summary>
        [DispId(1)]
        public virtual extern StyleDefinitions StyleDefinitions { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [return: MarshalAs(UnmanagedType.Interface)] get; }

        [DispId(2)]
        public virtual extern StyleProperties StyleProperties { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [return: MarshalAs(UnmanagedType.Interface)] get; }
    }

    [ComImport, ClassInterface(ClassInterfaceType.None), Guid("09713453-9D72-11D5-9283-0000E22B9EF0")]
    public class StyleDefinitionsClass : _StyleDefinitions, StyleDefinitions, IEnumerable
    {
        /// <summary>
        /// DispId -4 is the standard new-enum slot; the custom marshaler wraps the returned
        /// IEnumVARIANT as an IEnumerator, which is what lets foreach walk the collection.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), TypeLibFunc(0x40), DispId(-4)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        public virtual extern IEnumerator GetEnumerator();
        /// <summary>
        /// vBeforeIndex is an optional VARIANT; if it is left out, a missing value is sent and the
        /// COM collection chooses where the definition goes.
        /// </summary>
        [DispId(2), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void Append([In, MarshalAs(UnmanagedType.Interface)] StyleDefinition pStyleDefinition, [Optional, In, MarshalAs(UnmanagedType.Struct)] object vBeforeIndex);
        /// <summary>
        /// The index crosses as a VARIANT, so either an int or a string can be passed, and the COM
        /// side interprets it.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(3)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern StyleDefinition Remove([MarshalAs(UnmanagedType.Struct), In] object vIndex);

        /// <summary>
        /// DispId 0 is the default-member slot, so late-bound callers reach this indexer without
        /// naming it; like Remove, it takes its index as a VARIANT.
        /// </summary>
        [DispId(0)]
        public virtual extern StyleDefinition this[[In, MarshalAs(UnmanagedType.Struct)] object index] { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [return: MarshalAs(UnmanagedType.Interface)] get; }
    }

    /// <summary>
    /// Declared out of numeric order: Clipped is 0 (the default), Overlap 1 and Inside 2.
    /// </summary>
    [Guid("09713497-9D72-11D5-9283-0000E22B9EF0")]
    public enum StyleFillModeConstants
    {
        gmgroFillModeClipped = 0,
        gmgroFillModeInside = 2,
        gmgroFillModeOverlap = 1
    }

    /// <summary>
    /// Solid is -1 and the patterns fill 0 to 52 (0x34) without gaps, so every value from -1 to 52
    /// names exactly one member. The percentage fills take 6 to 17 in rising percent order, e.g. 25
    /// percent is 9.
    /// </summary>
    [Guid("0971347A-9D72-11D5-9283-0000E22B9EF0")]
    public enum StyleFillTypeConstants
    {
        gmgroFillType05Percent = 6,
        gmgroFillType10Percent = 7,
        gmgroFillType20Percent = 8,
        gmgroFillType25Percent = 9,
        gmgroFillType30Percent = 10,
        gmgroFillType40Percent = 11,
        gmgroFillType50Percent = 12,
        gmgroFillType60Percent = 13,
        gmgroFillType70Percent = 14,
        gmgroFillType75Percent = 15,
        gmgroFillType80Percent = 0x10,
        gmgroFillType90Percent = 0x11,
        gmgroFillTypeBackwardDiagonal = 3,
        gmgroFillTypeCross = 4,
        gmgroFillTypeDarkDownwardDiagonal = 20,
        gmgroFillTypeDarkHorizontal = 0x1d,
        gmgroFillTypeDarkUpwardDiagonal = 0x15,
        gmgroFillTypeDarkVertical = 0x1c,
        gmgroFillTypeDashedDownwardDiagonal = 30,
        gmgroFillTypeDashedHorizontal = 0x20,
        gmgroFillTypeDashedUpwardDiagonal = 0x1f,
        gmgroFillTypeDashedVertical = 0x21,
        gmgroFillTypeDiagonalBrick = 0x26,
        gmgroFillTypeDiagonalCross = 5,
        gmgroFillTypeDivot = 0x2a,
        gmgroFillTypeDottedDiamond = 0x2c,
        gmgroFillTypeDottedGrid = 0x2b,
        gmgroFillTypeForwardDiagonal = 2,
        gmgroFillTypeHorizontal = 0,
        gmgroFillTypeHorizontalBrick = 0x27,
        gmgroFillTypeLargeCheckerBoard = 50,
        gmgroFillTypeLargeConfetti = 0x23,
        gmgroFillTypeLightDownwardDiagonal = 0x12,
        gmgroFillTypeLightHorizontal = 0x19,
        gmgroFillTypeLightUpwardDiagonal = 0x13,
        gmgroFillTypeLightVertical = 0x18,
        gmgroFillTypeNarrowHorizontal = 0x1b,
        gmgroFillTypeNarrowVertical = 0x1a,
        gmgroFillTypeOutlinedDiamond = 0x33,
        gmgroFillTypePlaid = 0x29,
        gmgroFillTypeShingle = 0x2d,
        gmgroFillTypeSmallCheckerBoard = 0x31,
        gmgroFillTypeSmallConfetti = 0x22,
        gmgroFillTypeSmallGrid = 0x30,
        gmgroFillTypeSolid = -1,
        gmgroFillTypeSolidDiamond = 0x34,
        gmgroFillTypeSphere = 0x2f,
        gmgroFillTypeTrellis = 0x2e,
        gmgroFillTypeVertical = 1,
        gmgroFillTypeWave = 0x25,
        gmgroFillTypeWeave = 0x28,
        gmgroFillTypeWideDownwardDiagonal = 0x16,
        gmgroFillTypeWideUpwardDiagonal = 0x17,
        gmgroFillTypeZigZag = 0x24
    }

    /// <summary>
    /// Creatable style-folder collection; Append takes no position argument, unlike
    /// StyleDefinitionsClass.Append, and the DispId -4 enumerator makes it usable with foreach.
    /// </summary>
    [ComImport, TypeLibType(TypeLibTypeFlags.FCanCreate), Guid("DD0426CE-B13E-43AB-A5E8-F2DC017EB94D"), ClassInterface(ClassInterfaceType.None)]
    public class StyleFoldersClass : IStyleFolders, StyleFolders, IEnumerable
    {
        [DispId(1), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void Append([In, MarshalAs(UnmanagedType.Interface)] StyleFolder pStyleFolder);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(2)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern StyleFolder Remove([MarshalAs(UnmanagedType.Struct), In] object vIndex);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(-4)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        public virtual extern IEnumerator GetEnumerator();
    }

    /// <summary>
    /// Values 0 to 4 are contiguous, and only these numbers cross to COM, whatever the member names
    /// look like.
    /// </summary>
    [Guid("09713482-9D72-11D5-9283-0000E22B9EF0")]
    public enum StyleFrameTypeConstants
    {
        gmgroFrameTypeNone = 0,
        gmgroFrameTypeRectangular = 1,
        gmgroFrameTypeRounded = 2,
        gmFrameTypeAutoX = 3,
        igFigure = 4
    }

    /// <summary>
    /// Abstract holder of double constants. gmsDotLength is the float literal 0.001f widened to
    /// double, so it holds about 0.0010000000475, not the double 0.001, and an exact == with 0.001
    /// is false. The dash lengths double at each step: 2.5, 5.0, 10.0.
    /// </summary>
    public abstract class StyleLengthConstants
    {
        public const double gmsDashLength = 5.0;
        public const double gmsDotLength = 0.001f;
        public const double gmsLongDashLength = 10.0;
        public const double gmsShortDashLength = 2.5;
    }

    /// <summary>
    /// Plain caps use 0 to 3 and anchor caps 0x10 to 0x14 (16 to 20), so (value &amp; 0x10) != 0
    /// picks out exactly the anchor members.
    /// </summary>
    [Guid("09713493-9D72-11D5-9283-0000E22B9EF0")]
    public enum StyleLineCapConstants
    {
        gmgroLineCapArrowAnchor = 20,
        gmgroLineCapDiamondAnchor = 19,
        gmgroLineCapFlat = 0,
        gmgroLineCapNoAnchor = 0x10,
        gmgroLineCapRound = 2,
        gmgroLineCapRoundAnchor = 0x12,
        gmgroLineCapSquare = 1,
        gmgroLineCapSquareAnchor = 0x11,
        gmgroLineCapTriangle = 3
    }

    /// <summary>
    /// Miter is 0, so a default-initialized value reads as miter.
    /// </summary>
    [Guid("09713494-9D72-11D5-9283-0000E22B9EF0")]
    public enum StyleLineJoinConstants
    {
        gmgroLineJoinBevel = 1,
        gmgroLineJoinMiter = 0,
        gmgroLineJoinRound = 2
    }

    /// <summary>
    /// Starts at 1, so 0 is not a named origin.
    /// </summary>
    [Guid("097134A0-9D72-11D5-9283-0000E22B9EF0")]
    public enum StyleOriginConstants
    {
        gmgroStyleOriginGlobal = 1,
        gmgroStyleOriginLocal = 2
    }

    /// <summary>
    /// Each value is a distinct power of two (1, 2, 4, 8, 16), so values OR together without
    /// collision, e.g. start and end give 3. The enum lacks [Flags], so ToString on such a
    /// combination prints the number.
    /// </summary>
    [Guid("09713488-9D72-11D5-9283-0000E22B9EF0")]
    public enum StylePositionConstants
    {
        gmgroPositionAtCenter = 4,
        gmgroPositionAtEnd = 2,
        gmgroPositionAtInteriorVertex = 8,
        gmgroPositionAtStart = 1,
        gmgroPositionRepeatWithSpacing = 0x10
    }
}
