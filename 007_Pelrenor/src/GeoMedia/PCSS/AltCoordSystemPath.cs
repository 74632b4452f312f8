#pragma warning disable 1591

namespace Pelrenor.GeoMedia.PCSS
{
    /// <summary>
    /// ComImport with this Guid makes the runtime ask the COM object for exactly this interface ID
    /// when a cast is done, so the string must match the type library. InterfaceIsIDispatch means
    /// calls are bound by DispId, not by the order of the members here.
    /// </summary>
    [global::System.Runtime.InteropServices.ComImport]
    [global::System.Runtime.InteropServices.TypeLibType(global::System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable | global::System.Runtime.InteropServices.TypeLibTypeFlags.FNonExtensible)]
    [global::System.Runtime.InteropServices.Guid("7080A263-80F3-11CF-A183-08003601D502")]
    [global::System.Runtime.InteropServices.InterfaceType(global::System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIDispatch)]
    public interface AltCoordSystemPath
    {
        /// <summary>
        /// Read-only; the result comes back as a COM interface pointer wrapped as the Links type,
        /// and both the property and its getter carry DispId 4.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(4)]
        global::Pelrenor.GeoMedia.PCSS.Links Links
        {
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [global::System.Runtime.InteropServices.DispId(4)]
            [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.Interface)]
            get;
        }

        /// <summary>
        /// Read-only like Links but under DispId 3; the two collections are separate members with
        /// different types.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(3)]
        global::Pelrenor.GeoMedia.PCSS.TransLinks TransLinks
        {
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [global::System.Runtime.InteropServices.DispId(3)]
            [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.Interface)]
            get;
        }

        /// <summary>
        /// Readable and writable under DispId 5. TypeLibFunc flag 64 is FHidden, which hides both
        /// accessors from type library browsers without blocking calls to them.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(5)]
        bool Persist { [global::System.Runtime.InteropServices.DispId(5)] [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [global::System.Runtime.InteropServices.TypeLibFunc((short)64)] get; [global::System.Runtime.InteropServices.DispId(5)] [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [global::System.Runtime.InteropServices.TypeLibFunc((short)64)] [param: global::System.Runtime.InteropServices.In] set; }

        /// <summary>
        /// The answer comes back through the out parameter IsValid; the method itself returns
        /// nothing.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(100)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void IsTransformationValid([global::System.Runtime.InteropServices.In] global::Pelrenor.GeoMedia.PCSS.CSPointConstants InputPointType, [global::System.Runtime.InteropServices.In] int InputSpaceID, [global::System.Runtime.InteropServices.In] global::Pelrenor.GeoMedia.PCSS.CSPointConstants OutputPointType, [global::System.Runtime.InteropServices.In] int OutputSpaceID, out bool IsValid);

        /// <summary>
        /// Count says how many points to take, and Points is passed by ref as both in and out, so
        /// the results come back through the same Points reference rather than a return value.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(102)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void TransformPoints([global::System.Runtime.InteropServices.In] global::Pelrenor.GeoMedia.PCSS.CSPointConstants InputPointType, [global::System.Runtime.InteropServices.In] int InputSpaceID, [global::System.Runtime.InteropServices.In] global::Pelrenor.GeoMedia.PCSS.CSPointConstants OutputPointType, [global::System.Runtime.InteropServices.In] int OutputSpaceID, [global::System.Runtime.InteropServices.In] int Count, [global::System.Runtime.InteropServices.In][global::System.Runtime.InteropServices.Out] ref global::System.Array Points);

        /// <summary>
        /// Single-point form: X, Y and Z go in as the input coordinates and are overwritten with
        /// the output coordinates, so a caller that needs the originals must copy them first.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(101)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void TransformPoint([global::System.Runtime.InteropServices.In] global::Pelrenor.GeoMedia.PCSS.CSPointConstants InputPointType, [global::System.Runtime.InteropServices.In] int InputSpaceID, [global::System.Runtime.InteropServices.In] global::Pelrenor.GeoMedia.PCSS.CSPointConstants OutputPointType, [global::System.Runtime.InteropServices.In] int OutputSpaceID, [global::System.Runtime.InteropServices.In][global::System.Runtime.InteropServices.Out] ref double X, [global::System.Runtime.InteropServices.In][global::System.Runtime.InteropServices.Out] ref double Y, [global::System.Runtime.InteropServices.In][global::System.Runtime.InteropServices.Out] ref double Z);

        /// <summary>
        /// Takes no arguments and returns nothing, so any effect stays inside the COM object.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(103)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void RecomputeInternalPaths();
    }
}
