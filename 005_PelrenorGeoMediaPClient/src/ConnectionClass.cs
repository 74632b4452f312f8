namespace Pelrenor.GeoMedia.PClient {
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    
    
    /// <summary>
    /// Select this connection into the current Session
    ///             WARNING:  calling the Interface from other languages will cause an error when you shutdown the application
    /// </summary>
    [ComImportAttribute()]
    [GuidAttribute("437FA320-DACB-11CF-A1A2-08003601D502")]
    [TypeLibTypeAttribute(TypeLibTypeFlags.FCanCreate)]
    [ComSourceInterfacesAttribute(typeof(DGMConnectionEvents))]
    [ClassInterfaceAttribute(ClassInterfaceType.None)]
    public partial class ConnectionClass : DGMConnection, Connection, DGMConnectionEvents_Event {
        
        /// <summary>
        /// Establishes the physical connection with the database.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610743833)]
        public virtual extern void Connect();
        
        /// <summary>
        /// Disconnects the physical connection with the database.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610743834)]
        public virtual extern void Disconnect();
        
        /// <summary>
        /// Broadcasts the changes made to the database.
        /// </summary>
        /// <param name="bLocalOnly">if true only those within a single application are stimulated by this event.</param>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610743835)]
        public virtual extern void BroadcastDatabaseChanges([In] [Optional] [MarshalAs(UnmanagedType.Struct)] object bLocalOnly);
        
        /// <summary>
        /// Creates an originating pipe for this connection.
        /// </summary>
        /// <param name="OriginatingPipe">New originating pipe</param>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610743836)]
        public virtual extern void CreateOriginatingPipe([MarshalAs(UnmanagedType.Interface)] out OriginatingPipe OriginatingPipe);
        
        /// <summary>
        /// Notification to the Connection that it has been attached to a Session.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610743837)]
        public virtual extern void PostLoadInit();
        
        /// <summary>
        /// Rereads the data dictionary.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610743838)]
        public virtual extern void ReloadDatabase();
        
        /// <summary>
        /// Returns the collection of OriginatingPipes for this connection
        /// </summary>
        /// <returns>The collection of originating pipes.</returns>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610743847)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern GMCollectionReadOnly GetOriginatingPipes();
    }
}
