using System;
using System.Runtime.InteropServices;


namespace Pelrenor.GeoMedia.PView
{
    /// <summary>
    /// Interface to the <see cref="PatternedLinearStyle">PatternedLinearStyle</see> Object. 
    /// Specifies how to render linear features with a patterned fill in a view.
    /// </summary>
    [Guid("BAF575D0-352C-11D1-B322-08003604E802"), ComImport]
	[TypeLibType((short)4304)]
    public interface _DGMPatternedLinearStyle : _DGMStyleBase
    {
        /// <summary>
        /// Copy writes the copy through an in/out ref IDispatch parameter, not a return value.
        /// </summary>
        [DispId(1610743809)]

        void Copy([MarshalAs(UnmanagedType.IDispatch), In, Out] ref object pNewStyle);
    }

}
