/*
 * Declares a dual COM interface for a least-squares transformation. Points are checked and
 * transformed with the same parameter pattern as the datum-transformation interfaces, while
 * CalculateTransformation does its work within the object. Calls reach the COM object by vtable
 * slot in declaration order.
 */
namespace Pelrenor.GeoMedia.PCSS
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ComImport, TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable), Guid("E054829E-F325-11D0-BC0C-080036EA3003"), InterfaceType(ComInterfaceType.InterfaceIsDual)]
    public interface DGMLeastSquares
    {
        // Methods
        [DispId(1610743852), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void CopyTo([In, MarshalAs(UnmanagedType.Interface)] LeastSquares LeastSquaresDest);
        [DispId(1610743853), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void IsTransformationValid([In] CSPointConstants InputPointType, [In] int InputSpaceID, [In] CSPointConstants OutputPointType, [In] int OutputSpaceID, out bool IsValid);
        [DispId(1610743854), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void TransformPoints([In] CSPointConstants InputPointType, [In] int InputSpaceID, [In] CSPointConstants OutputPointType, [In] int OutputSpaceID, [In] int Count, [In, Out] ref Array Points);
        /// <summary>
        /// As in the other transform interfaces, X, Y and Z are passed in both directions, so the
        /// caller's variables are overwritten in place.
        /// </summary>
        [DispId(1610743855), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void TransformPoint([In] CSPointConstants InputPointType, [In] int InputSpaceID, [In] CSPointConstants OutputPointType, [In] int OutputSpaceID, [In, Out] ref double X, [In, Out] ref double Y, [In, Out] ref double Z);
        /// <summary>
        /// This method takes no input and returns nothing, so whatever it derives stays in the COM
        /// object's own state. A failing HRESULT arrives as an exception.
        /// </summary>
        [DispId(1610743856), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void CalculateTransformation();
    }
}
