using System;
using System.Runtime.InteropServices;


namespace Pelrenor.GeoMedia.PView
{
    /// <summary>
    /// Interface to the <see cref="SimpleSolidFill">SimpleSolidFill</see> Object. Specifies how to render 
    /// features with a solid fill in a view.
    /// </summary>
    [Guid("F016B912-DE4D-11CF-99AE-08003601E42C"), ComImport]
	[TypeLibType((short)4304)]
    public interface _DGMSimpleSolidFill : _DGMStyleBase
    {
        /// <summary>
        /// Copy writes the copy through an in/out ref IDispatch parameter, not a return value.
        /// </summary>
        [DispId(1610743809)]

        void Copy([MarshalAs(UnmanagedType.IDispatch), In, Out] ref object pNewStyle);
    }
}
