/*
 * Declares a managed view of a COM dispatch interface exposing settable properties named for map
 * projection parameters (algorithm, origin, false offsets, scale reduction, zone, hemisphere,
 * standard parallels, reference points, angles); no logic runs in managed code. Each property get
 * or set becomes a separate IDispatch::Invoke call on the underlying COM object, keyed by the
 * member's DispId, so the DispId numbers decide which COM property is reached, and source order
 * plays no part. Many quantities come in two forms, a double or enum member and a BStr string
 * member whose name ends in Str, each under its own DispId. Nothing in this interface ties the two
 * forms of a pair together.
 */
namespace Pelrenor.GeoMedia.PCSS
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// The Guid is the interface identity used when a COM object is cast to this type, so it must
    /// match the one the COM server registers; ComImport tells the runtime the implementation lives
    /// in COM. InterfaceIsIDispatch routes every call through late-bound Invoke rather than a
    /// vtable, which is why members here can be reordered freely but DispIds cannot be renumbered.
    /// FNonExtensible marks the dispatch interface as not gaining members at run time.
    /// </summary>
    [Guid("803E6BF2-B312-11CE-964D-08003601C1AF"), InterfaceType(ComInterfaceType.InterfaceIsIDispatch), TypeLibType(TypeLibTypeFlags.FDispatchable | TypeLibTypeFlags.FNonExtensible), ComImport]
    public interface ProjSpace
    {
        #region Members

        /// <summary>
        /// Accessors carry their own DispId matching the property's; a mismatch between the
        /// property attribute and an accessor attribute would send that accessor to a different COM
        /// member. Strings cross as BStr in both directions, and the setter's In marks the value as
        /// passed only into the COM object.
        /// </summary>
        [DispId(14)]
        string ProjAlgorithmStr { [DispId(14), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)][return: MarshalAs(UnmanagedType.BStr)] get; [DispId(14), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)][param: In, MarshalAs(UnmanagedType.BStr)] set; }

        /// <summary>
        /// Read-only, so assigning to it does not compile; the returned object crosses as a COM
        /// interface pointer and is another dispatch object of type ProjAlgorithmStrings.
        /// </summary>
        [DispId(40)]
        ProjAlgorithmStrings ProjAlgorithmStrings { [DispId(40), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)][return: MarshalAs(UnmanagedType.Interface)] get; }

        /// <summary>
        /// The enum crosses Invoke as its underlying integer, so a value outside the declared
        /// constants still reaches the COM side unchecked by managed code. DispId 15 sits next to
        /// ProjAlgorithmStr at 14, the same numeric/string pairing used throughout.
        /// </summary>
        [DispId(15)]
        CSProjectionAlgorithmConstants ProjAlgorithmVal { [DispId(15), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [DispId(15), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)][param: In] set; }

        /// <summary>
        /// FHidden on both accessors only hides the member from type-library browsers; it stays
        /// callable from C# like any other property.
        /// </summary>
        [DispId(39)]
        double ExtendProjRot { [DispId(39), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), TypeLibFunc(TypeLibFuncFlags.FHidden)] get; [DispId(39), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), TypeLibFunc(TypeLibFuncFlags.FHidden)][param: In] set; }

        [DispId(38)]
        string ExtendProjRotStr { [DispId(38), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), TypeLibFunc(TypeLibFuncFlags.FHidden)][return: MarshalAs(UnmanagedType.BStr)] get; [DispId(38), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), TypeLibFunc(TypeLibFuncFlags.FHidden)][param: In, MarshalAs(UnmanagedType.BStr)] set; }

        /// <summary>
        /// The double form has no FHidden flag while its string partner at DispId 36 does, so
        /// browsers list only the numeric member.
        /// </summary>
        [DispId(37)]
        double AzimuthAng { [DispId(37), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [DispId(37), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)][param: In] set; }

        [DispId(36)]
        string AzimuthAngStr { [DispId(36), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), TypeLibFunc(TypeLibFuncFlags.FHidden)][return: MarshalAs(UnmanagedType.BStr)] get; [DispId(36), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), TypeLibFunc(TypeLibFuncFlags.FHidden)][param: In, MarshalAs(UnmanagedType.BStr)] set; }

        /// <summary>
        /// Another enum-typed property, passed as an integer through Invoke, with no string partner
        /// declared in this interface.
        /// </summary>
        [DispId(41)]
        CSAzimuthDefinitionModeConstants AzimuthDefinitionMode { [DispId(41), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [DispId(41), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)][param: In] set; }

        /// <summary>
        /// DispIds 16 to 35 alternate as string/number pairs, even for the string and odd for the
        /// double, e.g. LonOfOrigStr 16 and LonOfOrig 17, FalseXStr 20 and FalseX 21.
        /// </summary>
        [DispId(17)]
        double LonOfOrig { [DispId(17), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [DispId(17), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)][param: In] set; }

        [DispId(16)]
        string LonOfOrigStr { [DispId(16), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), TypeLibFunc(TypeLibFuncFlags.FHidden)][return: MarshalAs(UnmanagedType.BStr)] get; [DispId(16), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), TypeLibFunc(TypeLibFuncFlags.FHidden)][param: In, MarshalAs(UnmanagedType.BStr)] set; }

        /// <summary>
        /// Its string partner, LatOfOrigStr with DispId 18, is declared further down; placement in
        /// source has no effect because binding is by DispId.
        /// </summary>
        [DispId(19)]
        double LatOfOrig { [DispId(19), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [DispId(19), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)][param: In] set; }

        /// <summary>
        /// GeomHeightOrigin and the later GeomHeightPoint members use DispIds 46 to 48 and have no
        /// string forms.
        /// </summary>
        [DispId(46)]
        double GeomHeightOrigin { [DispId(46), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [DispId(46), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)][param: In] set; }

        [DispId(21)]
        double FalseX { [DispId(21), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [DispId(21), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)][param: In] set; }

        [DispId(20)]
        string FalseXStr { [DispId(20), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), TypeLibFunc(TypeLibFuncFlags.FHidden)][return: MarshalAs(UnmanagedType.BStr)] get; [DispId(20), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), TypeLibFunc(TypeLibFuncFlags.FHidden)][param: In, MarshalAs(UnmanagedType.BStr)] set; }

        [DispId(23)]
        double FalseY { [DispId(23), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [DispId(23), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)][param: In] set; }

        [DispId(22)]
        string FalseYStr { [DispId(22), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), TypeLibFunc(TypeLibFuncFlags.FHidden)][return: MarshalAs(UnmanagedType.BStr)] get; [DispId(22), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), TypeLibFunc(TypeLibFuncFlags.FHidden)][param: In, MarshalAs(UnmanagedType.BStr)] set; }

        /// <summary>
        /// The names of this pair differ: the numeric member ends in Val, the string member at
        /// DispId 24 in Str, and neither is hidden.
        /// </summary>
        [DispId(25)]
        double ScaleReductFactVal { [DispId(25), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [DispId(25), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)][param: In] set; }

        [DispId(24)]
        string ScaleReductFactStr { [DispId(24), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)][return: MarshalAs(UnmanagedType.BStr)] get; [DispId(24), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)][param: In, MarshalAs(UnmanagedType.BStr)] set; }

        /// <summary>
        /// ZoneVal is declared as a 32-bit int; ZoneStr at DispId 26 is its visible string form.
        /// </summary>
        [DispId(27)]
        int ZoneVal { [DispId(27), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [DispId(27), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)][param: In] set; }

        [DispId(26)]
        string ZoneStr { [DispId(26), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)][return: MarshalAs(UnmanagedType.BStr)] get; [DispId(26), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)][param: In, MarshalAs(UnmanagedType.BStr)] set; }

        /// <summary>
        /// Hemisphere follows the Val and Str naming of the zone pair, with the enum at DispId 29
        /// and the string at DispId 28, neither hidden.
        /// </summary>
        [DispId(29)]
        CSGeographicHemisphereSelectionConstants HemisphereVal { [DispId(29), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [DispId(29), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)][param: In] set; }

        [DispId(28)]
        string HemisphereStr { [DispId(28), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)][return: MarshalAs(UnmanagedType.BStr)] get; [DispId(28), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)][param: In, MarshalAs(UnmanagedType.BStr)] set; }

        [DispId(31)]
        double StandPar1 { [DispId(31), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [DispId(31), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)][param: In] set; }

        [DispId(30)]
        string StandPar1Str { [DispId(30), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), TypeLibFunc(TypeLibFuncFlags.FHidden)][return: MarshalAs(UnmanagedType.BStr)] get; [DispId(30), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), TypeLibFunc(TypeLibFuncFlags.FHidden)][param: In, MarshalAs(UnmanagedType.BStr)] set; }

        [DispId(33)]
        double StandPar2 { [DispId(33), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [DispId(33), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)][param: In] set; }

        [DispId(32)]
        string StandPar2Str { [DispId(32), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), TypeLibFunc(TypeLibFuncFlags.FHidden)][return: MarshalAs(UnmanagedType.BStr)] get; [DispId(32), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), TypeLibFunc(TypeLibFuncFlags.FHidden)][param: In, MarshalAs(UnmanagedType.BStr)] set; }

        /// <summary>
        /// LatPoint1, LatPoint2, LonPoint1 and LonPoint2 take consecutive DispIds 42 to 45 and are
        /// plain doubles with no string forms.
        /// </summary>
        [DispId(42)]
        double LatPoint1 { [DispId(42), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [DispId(42), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)][param: In] set; }

        [DispId(43)]
        double LatPoint2 { [DispId(43), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [DispId(43), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)][param: In] set; }

        [DispId(44)]
        double LonPoint1 { [DispId(44), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [DispId(44), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)][param: In] set; }

        [DispId(45)]
        double LonPoint2 { [DispId(45), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [DispId(45), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)][param: In] set; }

        [DispId(47)]
        double GeomHeightPoint1 { [DispId(47), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [DispId(47), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)][param: In] set; }

        [DispId(48)]
        double GeomHeightPoint2 { [DispId(48), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [DispId(48), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)][param: In] set; }

        /// <summary>
        /// The last of the even/odd pairs: LatOfTrueScale at DispId 35 with its hidden string form
        /// LatOfTrueScaleStr at 34.
        /// </summary>
        [DispId(35)]
        double LatOfTrueScale { [DispId(35), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [DispId(35), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)][param: In] set; }

        [DispId(34)]
        string LatOfTrueScaleStr { [DispId(34), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), TypeLibFunc(TypeLibFuncFlags.FHidden)][return: MarshalAs(UnmanagedType.BStr)] get; [DispId(34), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), TypeLibFunc(TypeLibFuncFlags.FHidden)][param: In, MarshalAs(UnmanagedType.BStr)] set; }

        [DispId(18)]
        string LatOfOrigStr { [DispId(18), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), TypeLibFunc(TypeLibFuncFlags.FHidden)][return: MarshalAs(UnmanagedType.BStr)] get; [DispId(18), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), TypeLibFunc(TypeLibFuncFlags.FHidden)][param: In, MarshalAs(UnmanagedType.BStr)] set; }

        /// <summary>
        /// The highest DispId in the interface, 49; adding a member means picking an id the COM
        /// object actually implements, since an unknown DispId fails only when Invoke is called at
        /// run time.
        /// </summary>
        [DispId(49)]
        double GeogRadiusStdCircle { [DispId(49), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [DispId(49), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)][param: In] set; }
        #endregion
    }
}
