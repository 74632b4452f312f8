/*
 * Imports the COM interface for a command. It has read-only ID, description, ProgID and tooltip
 * properties, hidden write-only counterparts prefixed with an underscore, and links to the
 * application and parent objects. The layout is IUnknown-based, so the declaration order fixes the
 * vtable slots and must stay as written.
 */
namespace Pelrenor.GeoMedia.GeoMedia
{
    using System;
    using System.Runtime.InteropServices;
    using System.Runtime.CompilerServices;

    [ComImport, InterfaceType(ComInterfaceType.InterfaceIsIUnknown), TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FOleAutomation), Guid("D8172C15-6296-11D1-BC6B-080036D10B03")]
    public interface IGMCommand
    {
        /// <summary>
        /// The DispIds skip values (2, 3, 6, 9, and so on). They are fixed identifiers for late
        /// binding, not positions, so each must keep its declared number.
        /// </summary>
        [DispId(2)]
        int CommandID { [MethodImpl(MethodImplOptions.InternalCall)] get; }
        [DispId(3)]
        string Description { [MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.BStr)] get; }
        [DispId(6)]
        string ProgID { [MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.BStr)] get; }
        [DispId(9)]
        string ToolTip { [MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.BStr)] get; }

        /// <summary>
        /// These properties have setters only, so C# code can assign them but never read them.
        /// TypeLibFunc FHidden keeps them out of type-library browsers.
        /// </summary>
        [DispId(11)]
        int _CommandID { [MethodImpl(MethodImplOptions.InternalCall), TypeLibFunc(TypeLibFuncFlags.FHidden)] [param: In] set; }
        [DispId(12)]
        string _Description { [MethodImpl(MethodImplOptions.InternalCall), TypeLibFunc(TypeLibFuncFlags.FHidden)] [param: In, MarshalAs(UnmanagedType.BStr)] set; }
        [DispId(15)]
        string _ProgID { [MethodImpl(MethodImplOptions.InternalCall), TypeLibFunc(TypeLibFuncFlags.FHidden)] [param: In, MarshalAs(UnmanagedType.BStr)] set; }
        [DispId(18)]
        string _ToolTip { [MethodImpl(MethodImplOptions.InternalCall), TypeLibFunc(TypeLibFuncFlags.FHidden)] [param: In, MarshalAs(UnmanagedType.BStr)] set; }
        /// <summary>
        /// Application and Parent come back as IDispatch, so callers get a late-bound object that
        /// they must cast or use through dynamic.
        /// </summary>
        [DispId(19)]
        object Application { [MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.IDispatch)] get; }
        [DispId(20)]
        object Parent { [MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.IDispatch)] get; }
    }
}
