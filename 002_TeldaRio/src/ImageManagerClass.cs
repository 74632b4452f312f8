/*
 * Wraps an unmanaged image manager as a COM class: creating it with new activates the COM class
 * registered under the Guid on the class. Every member is extern with InternalCall, so the runtime
 * forwards each call to the COM object through _ImageManager, whose DispIds these members share.
 */
namespace TeldaRio
{
    using Pelrenor.GeoMedia.PRaster;
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    using System.Runtime.Versioning;

    [ComImport, ClassInterface(ClassInterfaceType.None), Guid("0030373c-1662-47dd-a74d-546ca06a787f"), TypeLibType(TypeLibTypeFlags.FHidden)]
    public class ImageManagerClass : _ImageManager, ImageManager
    {
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030000)]
        public virtual extern void closeDB();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030001)]
        public virtual extern void removeImageDB();
        /// <summary>
        /// The BStr argument is [In, Out] by reference, so a change the COM side makes to the file
        /// name is copied back into the caller's variable along with the returned string.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030004)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string GetPath([In, Out, MarshalAs(UnmanagedType.BStr)] ref string inFilename);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6003000a)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern RasterLegendEntry getRasterEntry([In, Out, MarshalAs(UnmanagedType.BStr)] ref string rasterFile, [In, Out, MarshalAs(UnmanagedType.IDispatch)] ref object ocxMapView);
    }
}
