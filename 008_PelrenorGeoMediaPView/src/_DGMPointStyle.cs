using System;
using System.Runtime.InteropServices;


namespace Pelrenor.GeoMedia.PView
{
    /// <summary>
    /// Interface to the <see cref="PointStyle">PointStyle</see> Object. Specifies how to render point 
    /// features in a view.
    /// </summary>
    [Guid("3FD99C45-1D62-11d0-99B7-08003601E42C"), ComImport]
	[TypeLibType((short)4304)]
    public interface _DGMPointStyle : _DGMStyleBase
    {
        /// <summary>
        /// Copy writes the copy through an in/out ref IDispatch parameter, not a return value.
        /// </summary>
        [DispId(1610743809)]

        void Copy([MarshalAs(UnmanagedType.IDispatch), In, Out] ref object pNewStyle);
    }

}
