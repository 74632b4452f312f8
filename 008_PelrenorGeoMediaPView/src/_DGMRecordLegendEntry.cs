/*
 * Declares the COM interface of a record legend entry, which adds scale range, copy, data loading
 * and source validation members on top of the base legend entry interface.
 */
using System;
using System.Runtime.InteropServices;


namespace Pelrenor.GeoMedia.PView
{
    /// <summary>
    /// Interface to the <see cref="RecordLegendEntry">RecordLegendEntry</see> object. Specifies the source 
    /// geometry behind a Display Bin or a Group.
    /// </summary>
    [Guid("69103C08-34E8-11D1-980C-0060972D9DB7"), ComImport]
	[TypeLibType((short)4304)]
    public interface _DGMRecordLegendEntry : _DGMBaseLegendEntry
    {
        /// <summary>
        /// Both limits are returned through out parameters in a single call.
        /// </summary>
        [TypeLibFunc((short)64)]
        [DispId(1610743830)]

        void GetDisplayScaleRange(out double Minimum, out double Maximum);

        [TypeLibFunc((short)64)]
        [DispId(1610743831)]

        void SetDisplayScaleRange([In] double Minimum, [In] double Maximum);

        /// <summary>
        /// Copy, LoadData and ValidateSource use new to hide base members with the same names, and
        /// this LoadData takes no arguments.
        /// </summary>
        [DispId(1610743832)]
        [TypeLibFunc((short)64)]
        [return: MarshalAs(UnmanagedType.IDispatch)]

        new object Copy();

        [TypeLibFunc((short)64)]
        [DispId(1610743833)]

        new void LoadData();

        [TypeLibFunc((short)64)]
        [DispId(1610743834)]

        new bool ValidateSource();
    }

}
