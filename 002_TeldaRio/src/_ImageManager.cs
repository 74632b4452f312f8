/*
 * Defines the dual COM interface of the image manager, so it can be called through its vtable or
 * by DispId through IDispatch; ImageManagerClass implements it with the same DispIds.
 */
namespace TeldaRio
{
    using Pelrenor.GeoMedia.PRaster;
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    using System.Runtime.Versioning;

    [ComImport, TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDispatchable | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible), Guid("fcc20a66-837f-4b91-a889-c241c7155e06")]
    public interface _ImageManager
    {
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030000)]
        void closeDB();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030001)]
        void removeImageDB();
        /// <summary>
        /// inFilename is marshaled as a BStr in both directions, so any change the COM side makes
        /// to it reaches the caller, separate from the returned path.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030004)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string GetPath([In, Out, MarshalAs(UnmanagedType.BStr)] ref string inFilename);
        /// <summary>
        /// Both arguments go by reference; ocxMapView travels as an IDispatch pointer, and the
        /// result comes back as a RasterLegendEntry interface.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6003000a)]
        [return: MarshalAs(UnmanagedType.Interface)]
        RasterLegendEntry getRasterEntry([In, Out, MarshalAs(UnmanagedType.BStr)] ref string rasterFile, [In, Out, MarshalAs(UnmanagedType.IDispatch)] ref object ocxMapView);
    }
}
