/*
 * Wraps an unmanaged rubber band as a COM class, activated under the Guid on the class, whose
 * extern members forward to the matching _RubberBand members.
 */
namespace TeldaRio
{
    using Pelrenor.GeoMedia.PBasic;
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    using System.Runtime.Versioning;

    [ClassInterface(ClassInterfaceType.None), TypeLibType(TypeLibTypeFlags.FHidden), ComImport, Guid("6eaf2fd2-6be8-4cf2-8cb6-c898f87d2e7b")]
    public class RubberBandClass : _RubberBand, RubberBand
    {
        /// <summary>
        /// set_Origin and get_Origin share DispId 0x68030002 and are marked SpecialName, so
        /// together they form one Origin property: the setter takes any IDispatch object, while the
        /// getter returns a point.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x68030002), SpecialName]
        public virtual extern void set_Origin([In, MarshalAs(UnmanagedType.IDispatch)] object p0);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x68030002), SpecialName]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern point get_Origin();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030007)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern RectangleGeometry getRectangle();
    }
}
