/*
 * Declares a COM interface with a single equality test that compares this object against another
 * object passed as an IDispatch pointer.
 */
using System;
using System.Runtime.InteropServices;

namespace Pelrenor.GeoMedia.PView
{
	/// <summary>
	/// Object for _DGMObject
	/// </summary>
    [System.Runtime.InteropServices.ComImport]
    [System.Runtime.InteropServices.TypeLibType((short)4288)]
    [System.Runtime.InteropServices.Guid("5B348313-B0EB-11CF-99A2-08003601E42C")]
    public interface _DGMObject
    {
        [System.Runtime.InteropServices.DispId(1610743808)]

        bool IsEqual([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.IDispatch), System.Runtime.InteropServices.In] object Object);
    }
}
