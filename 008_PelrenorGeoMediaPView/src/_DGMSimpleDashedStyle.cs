using System;
using System.Runtime.InteropServices;


namespace Pelrenor.GeoMedia.PView
{
    /// <summary>
    /// Interface to the <see cref="SimpleDashedStyle">SimpleDashedStyle</see> Object. Specifies how to 
    /// render features with a dashed fills in a view.
    /// </summary>
    [Guid("A3745383-E404-11CF-99AF-08003601E42C"), ComImport]
	[TypeLibType((short)4304)]
    public interface _DGMSimpleDashedStyle : _DGMStyleBase
    {
        /// <summary>
        /// Copy writes the copy through an in/out ref IDispatch parameter, not a return value.
        /// </summary>
        [DispId(1610743809)]

        void Copy([MarshalAs(UnmanagedType.IDispatch), In, Out] ref object pNewStyle);
    }

}
