namespace Pelrenor.GeoMedia.PClient {
    using System.Runtime.InteropServices;
    
    
    /// <summary>
    /// Dual dispatch interface behind ConnectionClass. Its DispIds must stay identical to the ones
    /// on ConnectionClass, because late-bound callers resolve members by those numbers. The call
    /// order is Connect first, then PostLoadInit once the connection is attached to a Session.
    /// ReloadDatabase is only worth calling to pick up a rewritten data dictionary, and it must run
    /// before the session attaches, or the connection's data is not hooked into the engine.
    /// Disconnect drops the physical link.
    /// </summary>
    [ComImportAttribute()]
    [GuidAttribute("AEAC3EB0-DACB-11CF-A1A2-08003601D502")]
    [TypeLibTypeAttribute(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable)]
    public interface DGMConnection {
        
        /// <summary>
        /// Establishes the physical connection with the database.
        /// </summary>        
        [DispIdAttribute(1610743833)]
        void Connect();
        
        /// <summary>
        /// Disconnects the physical connection with the database.
        /// </summary>        
        [DispIdAttribute(1610743834)]
        void Disconnect();
        
        /// <summary>
        /// Not Implemented
        /// </summary>
        /// <param name="bLocalOnly">if true only those within a single application are stimulated by this event.</param>        
        [DispIdAttribute(1610743835)]
        void BroadcastDatabaseChanges([In] [Optional] [MarshalAs(UnmanagedType.Struct)] object bLocalOnly);
        
        /// <summary>
        /// Not Implemented, creates an OriginatingPipe returns - this can be transferred by SendPipe, also you can check to see whether a Connection's Originating Pipes are equal
        /// </summary>
        /// <param name="OriginatingPipe">New originating pipe</param>        
        [DispIdAttribute(1610743836)]
        void CreateOriginatingPipe([MarshalAs(UnmanagedType.Interface)] out OriginatingPipe OriginatingPipe);
        
        /// <summary>
        /// Notification to the Connection that it has been attached to a Session and should/can do final init this will call PostLoadInit on all GDO's in the baseblock and GDOClasses found in the connection's RTDCollection
        /// </summary>        
        [DispIdAttribute(1610743837)]
        void PostLoadInit();
        
        /// <summary>
        /// Reread Data dictionary - probably not useful unless you are going to overwrite the dictionary, call InitDictionaryInformation after you do Connect, if you don't do this before the session is attached to the connection's data will not be hooked into the engine/legends/etc.
        /// </summary>        
        [DispIdAttribute(1610743838)]
        void ReloadDatabase();
        
        /// <summary>
        /// Returns the collection of OriginatingPipes for this connection
        /// </summary>
        /// <returns>The collection of originating pipes.</returns>
        [DispIdAttribute(1610743847)]
        [return: MarshalAs(UnmanagedType.Interface)]
        GMCollectionReadOnly GetOriginatingPipes();
        
        [DispIdAttribute(1610743848)]
        GDatabase Database { [return: MarshalAs(UnmanagedType.Interface)] get; }
    }
}
