/*
 * Declares a dual COM collection of SingleParameterConstraint objects with the same add, delete,
 * index and enumerate shape as DGMObservations. Unlike that collection, Delete and Item take a
 * plain int index instead of a VARIANT.
 */
namespace Pelrenor.GeoMedia.PCSS
{
    using System;
    using System.Collections;
    using System.Reflection;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ComImport, InterfaceType(ComInterfaceType.InterfaceIsDual), TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable), DefaultMember("Item"), Guid("0FDDA0F8-F967-11D0-BC0C-080036EA3003")]
    public interface DGMSingleParameterConstraints : IEnumerable
    {
        // Methods
        [DispId(1610743809), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        SingleParameterConstraint Add();
        /// <summary>
        /// The index is a 32-bit integer, so only positions can be passed; whether counting starts
        /// at 0 or 1 is decided by the COM object.
        /// </summary>
        [DispId(1610743810), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Delete([In] int index);
        [DispId(1610743811), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void DeleteAll();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0)]
        [return: MarshalAs(UnmanagedType.Interface)]
        SingleParameterConstraint Item([In] int index);
        /// <summary>
        /// Enumeration goes through the standard new-enumerator DispId and the
        /// IEnumVARIANT-to-IEnumerator marshaler, so foreach visits each constraint.
        /// </summary>
        [DispId(-4), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), TypeLibFunc((short) 0x40)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        IEnumerator GetEnumerator();
    }
}
