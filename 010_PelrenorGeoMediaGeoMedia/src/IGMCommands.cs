/*
 * Imports the COM collection of commands: a count, an integer-indexed Item, enumeration, and three
 * hidden initialisation calls that take a menu reference, nothing, or a native pointer. Methods
 * and properties share one vtable in declaration order.
 */
namespace Pelrenor.GeoMedia.GeoMedia
{
    using System;
    using System.Reflection;
    using System.Runtime.InteropServices;
    using System.Runtime.CompilerServices;
    using System.Collections;

    [ComImport, TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FOleAutomation), InterfaceType(ComInterfaceType.InterfaceIsIUnknown), ComConversionLoss, DefaultMember("Item"), Guid("D8172C17-6296-11D1-BC6B-080036D10B03")]
    public interface IGMCommands
    {
        [DispId(1)]
        object Application { [MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.IDispatch)] get; }
        [DispId(2)]
        int Count { [MethodImpl(MethodImplOptions.InternalCall)] get; }
        [DispId(3)]
        object Parent { [MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.IDispatch)] get; }

        /// <summary>
        /// Unlike the categories collection, the index here is a plain int rather than a VARIANT,
        /// so only numeric lookup can be expressed.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        object Item([In] int nIndex);
        /// <summary>
        /// This is marshalled to an IEnumerator so that foreach works over the native enumeration.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), TypeLibFunc(TypeLibFuncFlags.FHidden)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        IEnumerator GetEnumerator();
        /// <summary>
        /// pMenu crosses by reference. ComConversionLoss on the interface marks that some native
        /// type detail was lost when the type library was imported.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), TypeLibFunc(TypeLibFuncFlags.FHidden)]
        void _Initialize([In] ref int pMenu);
        [MethodImpl(MethodImplOptions.InternalCall), TypeLibFunc(TypeLibFuncFlags.FHidden)]
        void _InitializeCustom();
        /// <summary>
        /// pchildList is an opaque native pointer that is passed through unchanged.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), TypeLibFunc(TypeLibFuncFlags.FHidden)]
        void _InitializeXML([In] IntPtr pchildList);
    }
}
