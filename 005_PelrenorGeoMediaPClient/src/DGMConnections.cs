namespace Pelrenor.GeoMedia.PClient {
    using System.Runtime.InteropServices;
    using System.Collections;
    using System.Reflection;
    
    
    /// <summary>
    /// Interface for the GMConnections collection
    /// </summary>
    [ComImportAttribute()]
    [DefaultMemberAttribute("Item")]
    [GuidAttribute("49FE36F0-DCCA-11CF-A1A2-08003601D502")]
    [TypeLibTypeAttribute(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable)]
    public interface DGMConnections : IEnumerable {
        
        /// <summary>
        /// Creates a new GMConnection and returns it (even if the database is not filled in - you still on connect will then get an error message) -
        ///                   the connection is NOT appended to the collection.  The caller must call Append.  This allows one connection to be created,
        ///                   verified and then appended to the collection
        /// </summary>
        /// <param name="Name">New connection name</param>
        /// <returns>			The new GMConnection object</returns>
        [DispIdAttribute(1610743813)]
        [TypeLibFuncAttribute(TypeLibFuncFlags.FHidden)]
        [return: MarshalAs(UnmanagedType.Interface)]
        Connection Add([In] [MarshalAs(UnmanagedType.BStr)] string Name);

        /// <summary>
        /// Connection retrieved by ordinal, ordinal can be an integer, a Variant, or the connection name (string) as you may have more than one
        /// </summary>
        /// <param name="index">Connection ordinal</param>
        /// <returns>Connection at ordinal</returns>
        [DispIdAttribute(0)]
        [return: MarshalAs(UnmanagedType.Interface)]
        Connection Item([In] [MarshalAs(UnmanagedType.Struct)] object index);
        
        /// <summary>
        /// Deletes (removes) a connection from the collection and closes it so that its properties will be updated when it closes the management namespace
        /// </summary>
        /// <param name="index">Ordinal - lets you use a Variant, Index or Name (string)</param>
        [DispIdAttribute(1610743815)]
        [TypeLibFuncAttribute(TypeLibFuncFlags.FHidden)]
        void Delete([In] [MarshalAs(UnmanagedType.Struct)] object index);

        /// <summary>
        /// Returns an IEnumVARIANT - rarely used directly (most languages have syntax to make use of these without going directly against the interface)
        /// </summary>
        [TypeLibFuncAttribute(TypeLibFuncFlags.FHidden)]
        [DispIdAttribute(-4)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        new IEnumerator GetEnumerator();
        
        /// <summary>
        /// Appends a connection to the collection
        /// </summary>
        /// <param name="Connection">Connection to append to the end of the collection</param>        
        [DispIdAttribute(1610743817)]
        void Append([In] [MarshalAs(UnmanagedType.Interface)] Connection Connection);
        
        /// <summary>
        /// Removes the connection, also renumbers the ordinals - does not close the connection/like delete makes connection go away from namespace management (your responsiblity to close this if this removal is accidentally cancelled)
        /// </summary>
        /// <param name="index">Ordinal or </param>
        /// <returns>GMConnection at index</returns>
        [DispIdAttribute(1610743818)]
        [return: MarshalAs(UnmanagedType.Interface)]
        Connection Remove([In] [MarshalAs(UnmanagedType.Struct)] object index);
    }
}
