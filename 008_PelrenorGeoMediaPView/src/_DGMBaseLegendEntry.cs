namespace Pelrenor.GeoMedia.PView {
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    
    
    /// <summary>Pelrenor GeoMedia Legend Entry object.</summary>
    /// <remarks>
    /// <para>GUID: {69103C00-34E8-11D1-980C-0060972D9DB7}</para>
    /// </remarks>
    [ComImportAttribute()]
    [GuidAttribute("69103C00-34E8-11D1-980C-0060972D9DB7")]
    [TypeLibType(TypeLibTypeFlags.FDispatchable | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FHidden)]
    public interface _DGMBaseLegendEntry {
        
        /// <summary>Returns the default scale range for the label.</summary>
        /// <param name="Minimum">Minimum display scale.</param>
        /// <param name="Maximum">Maximum display scale.</param>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden)]
        [DispId(1610743830)]
        void GetDisplayScaleRange(out double Minimum, out double Maximum);
        
        /// <summary>Sets the default scale range for the label.</summary>
        /// <param name="Minimum">Minimum display scale.</param>
        /// <param name="Maximum">Maximum display scale.</param>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden)]
        [DispId(1610743831)]
        void SetDisplayScaleRange(
                [In()]
                double Minimum, 
                [In()]
                double Maximum);
        
        /// <summary>Supports the GeoMedia object model.</summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden)]
        [DispId(1610743832)]
        [return : MarshalAs(UnmanagedType.IDispatch)]
        object Copy();
        
        /// <summary>Supports the GeoMedia object model.</summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden)]
        [DispId(1610743833)]
        void LoadData();
        
        /// <summary>Supports the GeoMedia object model.</summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden)]
        [DispId(1610743834)]
        bool ValidateSource();
    }
}
