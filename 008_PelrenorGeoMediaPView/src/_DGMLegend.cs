namespace Pelrenor.GeoMedia.PView {
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    using System;
    
    
    /// <summary>
    /// Object that owns a legend entry collection and context. Used to display a
    /// legend overlay within the Map View
    /// </summary>
    /// <remarks>
    /// <para>GUID: {C78A2621-9165-11CF-BED2-08003601E3E7}</para>
    /// </remarks>
    [ComImportAttribute()]
    [GuidAttribute("C78A2621-9165-11CF-BED2-08003601E3E7")]
    [TypeLibType(TypeLibTypeFlags.FDispatchable | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FHidden)]
    public interface _DGMLegend {
        
        /// <summary>
        /// Copy the legend by class; a new legend is returned. All persistable properties
        /// are copied.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743831)]
        [return : MarshalAs(UnmanagedType.Interface)]
        Legend Copy();
        
        /// <summary>
        /// Configures all legend entries for preset width or hide (scale) and resizes legend
        /// accordingly.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden)]
        [DispId(1610743832)]
        void Fit();
        
        /// <summary>Refreshes the view containing the legend.</summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden)]
        [DispId(1610743833)]
        void Refresh();

        [DispId(1610743808)]
        LegendEntries LegendEntries { [return: MarshalAs(UnmanagedType.Interface)] get; }
    }
}
