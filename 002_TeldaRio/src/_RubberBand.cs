/*
 * Defines the dual COM interface of the rubber band: an Origin property and a getRectangle call
 * that returns a RectangleGeometry interface.
 */
namespace TeldaRio
{
    using Pelrenor.GeoMedia.PBasic;
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    using System.Runtime.Versioning;

    [ComImport, TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDispatchable | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible), Guid("536ccb13-1445-474e-beab-b7f3ebf91632")]
    public interface _RubberBand
    {
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x68030002), SpecialName]
        void set_Origin([In, MarshalAs(UnmanagedType.IDispatch)] object p0);
        [MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(0x68030002)]
        [return: MarshalAs(UnmanagedType.Interface)]
        point get_Origin();
        /// <summary>
        /// getRectangle takes no arguments, so the rectangle it returns is built from state already
        /// held by the COM object.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030007)]
        [return: MarshalAs(UnmanagedType.Interface)]
        RectangleGeometry getRectangle();
    }
}
