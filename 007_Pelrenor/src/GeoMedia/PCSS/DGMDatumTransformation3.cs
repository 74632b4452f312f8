/*
 * Declares the next dual COM interface after DGMDatumTransformation2. It adds no new operations
 * but redeclares CopyTo, IsTransformationValid and both transform methods with the same DispIds.
 * COM interop builds an imported interface's vtable only from the members that interface declares
 * itself, so these four declarations, in this order, alone define the slots used when calling
 * through this type.
 */
namespace Pelrenor.GeoMedia.PCSS
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// The distinct Guid makes obtaining this interface a separate QueryInterface on the COM object
    /// from obtaining DGMDatumTransformation2.
    /// </summary>
    [ComImport, InterfaceType(ComInterfaceType.InterfaceIsDual), TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable), Guid("35920EA7-11FB-43EC-8379-B6A312605DEA")]
    public interface DGMDatumTransformation3 : DGMDatumTransformation2
    {
        // Methods
        [DispId(1610743833), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void CopyTo([In, MarshalAs(UnmanagedType.Interface)] DGMDatumTransformation DatumTransformationDest);
        [DispId(1610743834), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void IsTransformationValid([In] CSPointConstants InputPointType, [In] int InputSpaceID, [In] CSPointConstants OutputPointType, [In] int OutputSpaceID, out bool IsValid);
        [DispId(1610743835), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void TransformPoints([In] CSPointConstants InputPointType, [In] int InputSpaceID, [In] CSPointConstants OutputPointType, [In] int OutputSpaceID, [In] int Count, [In, Out] ref Array Points);
        [DispId(1610743836), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void TransformPoint([In] CSPointConstants InputPointType, [In] int InputSpaceID, [In] CSPointConstants OutputPointType, [In] int OutputSpaceID, [In, Out] ref double X, [In, Out] ref double Y, [In, Out] ref double Z);
    }
}
