namespace Pelrenor.GeoMedia.PView {
    /// <summary>Classification technique for unique value classification.</summary>
    /// <remarks>
    /// <para><b>PView.UniqueValueClassificationTechniqueConstants</b></para>
    /// </remarks>
    public enum UniqueValueClassificationTechniqueConstants : int {
        
        /// <summary>
        /// Classify by data values only. No other ColorScheme, SortOrder or AdditionalIncludedItems
        /// specified.
        /// </summary>
        gmtcsClassifyByDataValues = 1,
    }
}
