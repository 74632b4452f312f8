using System;
using System.Runtime.InteropServices;


namespace Pelrenor.GeoMedia.PView
{
    /// <summary>
    /// Interface to the <see cref="PointSymbolStyle">PointSymbolStyle</see> Object. Specifies how to 
    /// render point features with a symbol in a view.
    /// </summary>
    [Guid("8CBB17B2-4FB8-11d0-B2E7-08003604E802"), ComImport]
	[TypeLibType((short)4304)]
    public interface _DGMPointSymbolStyle : _DGMStyleBase
    {
        /// <summary>
        /// Copy writes the copy through an in/out ref IDispatch parameter, not a return value.
        /// </summary>
        [DispId(1610743809)]

        void Copy([MarshalAs(UnmanagedType.IDispatch), In, Out] ref object pNewStyle);
    }

}
