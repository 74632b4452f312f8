/*
 * Imports a COM collection interface of categories with a count, indexed lookup and enumeration.
 * Because the interface is IUnknown-based, calls bind to vtable slots in declaration order, so
 * reordering or removing members breaks every later call.
 */
namespace Pelrenor.GeoMedia.GeoMedia
{
    using System;
    using System.Reflection;
    using System.Runtime.InteropServices;
    using System.Runtime.CompilerServices;
    using System.Collections;

    [ComImport, InterfaceType(ComInterfaceType.InterfaceIsIUnknown), Guid("D8172C1B-6296-11D1-BC6B-080036D10B03"), TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FOleAutomation), DefaultMember("Item")]
    public interface IGMCategories
    {
        [DispId(1)]
        object Application { [MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.IDispatch)] get; }
        [DispId(2)]
        int Count { [MethodImpl(MethodImplOptions.InternalCall)] get; }
        [DispId(3)]
        object Parent { [MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.IDispatch)] get; }

        /// <summary>
        /// The index is marshalled as a VARIANT, so any value the native collection accepts can be
        /// passed. DefaultMember makes Item the default member for late-bound callers.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        object Item([In, MarshalAs(UnmanagedType.Struct)] object vIndex);
        /// <summary>
        /// The custom marshaler wraps the native enumerator as an IEnumerator, which lets foreach
        /// walk the collection.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), TypeLibFunc(TypeLibFuncFlags.FHidden)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        IEnumerator GetEnumerator();
    }
}
