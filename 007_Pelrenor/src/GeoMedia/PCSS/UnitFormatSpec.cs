/*
 * Describes an IDispatch-only COM interface that turns strings into numbers or X, Y, Z points and
 * back, using the unit and format settings held by the COM object behind it. Calls go through
 * IDispatch by their DispId numbers, so each number must match the object's numbering, not the
 * order of the members here.
 */
#pragma warning disable 1591

namespace Pelrenor.GeoMedia.PCSS
{

    using System;
    using System.Runtime.InteropServices;

    [ComImport()]
    [Guid("2457B700-4E96-11CE-9CB5-08003601C1AF")]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    [TypeLibType(((short)(TypeLibTypeFlags.FDispatchable | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FHidden)))]
    public interface UnitFormatSpec
    {

        /// <summary>
        /// The int result is handed back as it is, without being turned into an exception, and the
        /// parsed number arrives in Value.
        /// </summary>
        [DispId(100)]
        [PreserveSig]
        int ParseValueString([In()] CSValueStringConstants ValueStringType, [In()] [MarshalAs(UnmanagedType.BStr)] string ValueString, out double Value);

        [DispId(101)]
        [PreserveSig]
        int ParsePointString([In()] CSPointStringConstants PointStringType, [In()] [MarshalAs(UnmanagedType.BStr)] string PointString, out double X, out double Y, out double Z);

        [DispId(102)]
        [PreserveSig]
        void FormatValueString([In()] CSValueStringConstants ValueStringType, [In()] double Value, [MarshalAs(UnmanagedType.BStr)] out string ValueString);

        [DispId(103)]
        [PreserveSig]
        void FormatPointString([In()] CSPointStringConstants PointStringType, [In()] double X, [In()] double Y, [In()] double Z, [MarshalAs(UnmanagedType.BStr)] out string PointString);

        [DispId(104)]
        [PreserveSig]
        void GetPointDescription(
            [In()] CSPointStringConstants PointStringType, 
            [In()] CSDescriptionConstants DescriptionType, 
            [MarshalAs(UnmanagedType.BStr)] out string DescriptionString);

        /// <summary>
        /// The destination is passed across as an IDispatch pointer.
        /// </summary>
        [DispId(105)]
        [PreserveSig]
        void CopyTo([In()] [MarshalAs(UnmanagedType.IDispatch)] object UnitFormatSpecDest);

        /// <summary>
        /// RowFormat is passed by reference in both directions, so the callee can fill in or
        /// replace the array the caller supplies.
        /// </summary>
        [DispId(106)]
        [PreserveSig]
        [TypeLibFunc(((short)(TypeLibFuncFlags.FHidden)))]
        void FormatUnitFormatSpecTableRow([In()] [Out()] ref Array RowFormat);

        [DispId(107)]
        [PreserveSig]
        [TypeLibFunc(((short)(TypeLibFuncFlags.FHidden)))]
        void LoadFromUnitFormatSpecTableRow([In()] Array RowFormat);
    }
}
