namespace Pelrenor.GeoMedia.PView {
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    
    
    /// <summary>Provides the ability to classify a query into thematic legend entry classes.</summary>
    /// <remarks>
    /// <para>Default interface: <see cref="Pelrenor.GeoMedia.PView._DGMThematicClassificationService" /></para>
    /// <para>GUID: {A01A3CF1-4290-46BE-B0E8-59561FC19A2A}</para>
    /// </remarks>
    [ClassInterfaceAttribute(ClassInterfaceType.None)]
    [GuidAttribute("A01A3CF1-4290-46BE-B0E8-59561FC19A2A")]
    [ComImportAttribute()]
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    public class ThematicClassificationServiceClass : _DGMThematicClassificationService, ThematicClassificationService {
        
        /// <summary>
        /// Classifies the collection into legend classes (ILegendEntryClasses).
        /// </summary>
        [DispId(3)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void ClassifyLegendEntry([In()] [MarshalAs(UnmanagedType.IDispatch)] object pCollection);
        
        /// <summary>
        /// Creates range classes (ILegendEntryClasses objects) using specified criteria.
        /// </summary>
        [DispId(4)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void CreateRangeClasses(
                        [MarshalAs(UnmanagedType.IDispatch)] out object ppCollection, 
                        [In()]
                        [Optional()]
                        [MarshalAs(UnmanagedType.Struct)] 
                        object enumClassificationTechnique, 
                        [In()]
                        [Optional()]
                        [MarshalAs(UnmanagedType.Struct)] 
                        object lNumberOfClasses, 
                        [In()]
                        [Optional()]
                        [MarshalAs(UnmanagedType.Struct)] 
                        object enumAdditionalIncludedItems, 
                        [In()]
                        [Optional()]
                        [MarshalAs(UnmanagedType.Struct)] 
                        object vMinValue, 
                        [In()]
                        [Optional()]
                        [MarshalAs(UnmanagedType.Struct)] 
                        object vMaxValue, 
                        [In()]
                        [Optional()]
                        [MarshalAs(UnmanagedType.Struct)] 
                        object objColorSchemes, 
                        [In()]
                        [Optional()]
                        [MarshalAs(UnmanagedType.Struct)] 
                        object vColorSchemeIndex, 
                        [In()]
                        [Optional()]
                        [MarshalAs(UnmanagedType.Struct)] 
                        object enumSortOrder);
        
        /// <summary>
        /// Creates unique value classes (ILegendEntryClasses objects) using specified criteria.
        /// </summary>
        [DispId(5)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void CreateUniqueValueClasses(
                        [MarshalAs(UnmanagedType.IDispatch)] out object ppCollection, 
                        [In()]
                        [Optional()]
                        [MarshalAs(UnmanagedType.Struct)] 
                        object enumClassificationTechnique, 
                        [In()]
                        [Optional()]
                        [MarshalAs(UnmanagedType.Struct)] 
                        object enumAdditionalIncludedItems, 
                        [In()]
                        [Optional()]
                        [MarshalAs(UnmanagedType.Struct)] 
                        object objColorSchemes, 
                        [In()]
                        [Optional()]
                        [MarshalAs(UnmanagedType.Struct)] 
                        object vColorSchemeIndex, 
                        [In()]
                        [Optional()]
                        [MarshalAs(UnmanagedType.Struct)] 
                        object enumSortOrder);
        
        /// <summary>
        /// Returns all legend entry classes previously created using ClassifyLegendEntry,
        /// CreateRangeClasses, or CreateUniqueValueClasses.
        /// </summary>
        [DispId(6)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void GetLegendEntryClasses([MarshalAs(UnmanagedType.IDispatch)] out object ppCollection);
    }
}
