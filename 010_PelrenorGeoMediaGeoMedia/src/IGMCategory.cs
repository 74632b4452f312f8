/*
 * Imports the COM interface for one category: its name, its commands collection, its application
 * and parent objects, and two hidden setup calls. Being IUnknown-based, it reaches the native code
 * through vtable slots in declaration order, so members must not be reordered or removed.
 */
namespace Pelrenor.GeoMedia.GeoMedia
{
    using System;
    using System.Runtime.InteropServices;
    using System.Runtime.CompilerServices;

    [ComImport, TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FOleAutomation), InterfaceType(ComInterfaceType.InterfaceIsIUnknown), ComConversionLoss, Guid("D8172C19-6296-11D1-BC6B-080036D10B03")]
    public interface IGMCategory
    {
        [DispId(1)]
        string Name { [MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.BStr)] get; }
        [DispId(2)]
        object Commands { [MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.IDispatch)] get; }

        /// <summary>
        /// pMenu is passed by reference, so the native side receives the address of the caller's
        /// int rather than a copy of its value.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), TypeLibFunc(TypeLibFuncFlags.FHidden)]
        void _Initialize([In, MarshalAs(UnmanagedType.BStr)] string bstrName, [In] ref int pMenu);
        [DispId(4)]
        object Application { [MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.IDispatch)] get; }
        [DispId(5)]
        object Parent { [MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.IDispatch)] get; }

        /// <summary>
        /// The handle crosses without marshalling, as a pointer-sized value passed to the native
        /// side unchanged.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), TypeLibFunc(TypeLibFuncFlags.FHidden)]
        void _InitializeXML([In] IntPtr cmdKeyHandle);
    }
}
