/*
 * Declares the COM interface of a single legend entry. It exposes the entry's name, geometry field
 * name, input recordset, style and property set, along with display scale limits, copying, source
 * validation and data loading. Text crosses COM as BSTRs, the recordset and property set as
 * interface pointers, and the style as an IDispatch object.
 */
using System;
using System.Runtime.InteropServices;


namespace Pelrenor.GeoMedia.PView
{
    /// <summary>
    /// Interface to the <see cref="LegendEntry">LegendEntry</see> object. 
    /// Describes a way to display a bin or group of data, or a symbol or label used in a legend.
    /// </summary>
    [Guid("A11A41D3-2689-449c-941F-D6751B4538FC"), ComImport]
	[TypeLibType((short)4304)]
    public interface _DGMLegendEntry
    {
        /// <summary>
        /// Both limits come back from one call through out parameters, and SetDisplayScaleRange
        /// takes them in the same Minimum, Maximum order.
        /// </summary>
        [DispId(1610743839)]

        void GetDisplayScaleRange(out double Minimum, out double Maximum);

        [DispId(1610743840)]

        void SetDisplayScaleRange([In] double Minimum, [In] double Maximum);

        /// <summary>
        /// Copy returns a late-bound IDispatch object, while DisplayCopy and GroupCopy return typed
        /// LegendEntry references.
        /// </summary>
        [DispId(1610743841)]

        [return: MarshalAs(UnmanagedType.IDispatch)]
        object Copy();

        [DispId(1610743842)]
        [return: MarshalAs(UnmanagedType.Interface)]

        LegendEntry DisplayCopy();

        [DispId(1610743843)]
        [return: MarshalAs(UnmanagedType.Interface)]

        LegendEntry GroupCopy();

        [DispId(1610743844)]
        [TypeLibFunc((short)64)]

        bool ValidateSource();

        /// <summary>
        /// The force-load flag is an optional VARIANT and may be omitted.
        /// </summary>
        [DispId(1610743845)]

        void LoadData([MarshalAs(UnmanagedType.Struct), In, Optional] object vbForceLoad);

        [DispId(1610743808)]
        string Name { [return: MarshalAs(UnmanagedType.BStr)] get; [param: In, MarshalAs(UnmanagedType.BStr)] set; }

        [DispId(1610743809)]
        string GeometryFieldName { [return: MarshalAs(UnmanagedType.BStr)] get; [param: In, MarshalAs(UnmanagedType.BStr)] set; }

        [DispId(1610743810)]
        Pelrenor.GeoMedia.PDBPipe.GRecordset InputRecordset { [return: MarshalAs(UnmanagedType.Interface)] get; [param: In, MarshalAs(UnmanagedType.Interface)] set; }

        /// <summary>
        /// Style is typed as object because it crosses COM as an IDispatch pointer, so its actual
        /// interface is not checked at compile time.
        /// </summary>
        [DispId(1610743811)]
        object Style { [return: MarshalAs(UnmanagedType.IDispatch)] get; [param: In, MarshalAs(UnmanagedType.IDispatch)] set; }

        /// <summary>
        /// There is no setter, so the property set can be read through this interface but not
        /// replaced.
        /// </summary>
        [DispId(1610743812)]
        Pelrenor.GeoMedia.PClient.GMProperties PropertySet { [return: MarshalAs(UnmanagedType.Interface)] get; }
    }

}
