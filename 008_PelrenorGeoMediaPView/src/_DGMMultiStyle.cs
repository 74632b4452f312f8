using System;
using System.Runtime.InteropServices;


namespace Pelrenor.GeoMedia.PView
{
    /// <summary>
    /// Interface to the <see cref="MultiStyle">MultiStyle</see> Object. Specifies how to render multi
    /// features in a view.
    /// </summary>
    [Guid("1FA37042-E0B5-11CF-99AE-08003601E42C"), ComImport]
	[TypeLibType((short)4304)]
    public interface _DGMMultiStyle : _DGMStyleBase
    {
        /// <summary>
        /// Copy fills the ref parameter in and out instead of returning a value.
        /// </summary>
        [DispId(1610743809)]

        void Copy([MarshalAs(UnmanagedType.IDispatch), In, Out] ref object pNewStyle);

        /// <summary>
        /// The fore and back styles are each passed as IDispatch, so any style object can be
        /// combined.
        /// </summary>
        [DispId(1610809344)]

        void SetStyles([MarshalAs(UnmanagedType.IDispatch), In] object ForeStyle, [MarshalAs(UnmanagedType.IDispatch), In] object BackStyle);

        /// <summary>
        /// Both styles come back together through out parameters.
        /// </summary>
        [DispId(1610809345)]

        void GetStyles([MarshalAs(UnmanagedType.IDispatch)] out object pForeStyle, [MarshalAs(UnmanagedType.IDispatch)] out object pBackStyle);
    }

}
