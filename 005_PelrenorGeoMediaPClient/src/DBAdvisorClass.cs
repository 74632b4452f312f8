namespace Pelrenor.GeoMedia.PClient {
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    
    
    /// <summary>
    /// Object responsible for all things dbadvisor which can't be handled by GMStorageManager
    /// </summary>
    [ComImportAttribute()]
    [TypeLibTypeAttribute(TypeLibTypeFlags.FCanCreate | TypeLibTypeFlags.FHidden)]
    [GuidAttribute("C3EF9191-DB1A-11CF-B334-08003601C5B4")]
    [ClassInterfaceAttribute(ClassInterfaceType.None)]
    public class DBAdvisorClass : IDBAdvisor, DBAdvisor {
        
        /// <summary>
        /// Broadcast changes to local and possibly remote clients
        /// </summary>
        /// <param name="vbLocalOnly">If true the changes are broadcast only to those in the scope of the local application, otherwise the changes are broadcast across all networked machines that have registered a callback for this database</param>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1)]
        [TypeLibFuncAttribute(TypeLibFuncFlags.FHidden)]
        public virtual extern void Broadcast([In] bool vbLocalOnly);
        
        /// <summary>
        /// Add a listener
        /// </summary>
        /// <param name="punkListener">Pointer to object that wants to listen for database change events</param>
        /// <param name="plListenerID">(output) Provides a unique identifier for the listener</param>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [TypeLibFuncAttribute(TypeLibFuncFlags.FHidden)]
        [DispIdAttribute(6)]
        public virtual extern void AddListener([In] [MarshalAs(UnmanagedType.Interface)] IDBAdvisorCallback punkListener, out int plListenerID);
        
        /// <summary>
        /// Remove a listener
        /// </summary>
        /// <param name="lListenerID">The ID of the listener to remove</param>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(7)]
        [TypeLibFuncAttribute(TypeLibFuncFlags.FHidden)]
        public virtual extern void RemoveListener([In] int lListenerID);
        
        /// <summary>
        /// Gets the changes from the database for a particular geometry type
        /// </summary>
        /// <param name="bstrTableName">The name of the table for which to retrieve changes</param>
        /// <param name="pvaKeys">(output) The id of the primitives changed</param>
        /// <param name="pvaChangeType">(output) The nature of the change to each primitive</param>
        /// <param name="vlSessionID">The session to which the values apply</param>
        /// <param name="vlLocalWaterMark">The local water mark to which the values apply</param>
        /// <param name="vlGlobalWaterMark">The global water mark to which the values apply</param>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [TypeLibFuncAttribute(TypeLibFuncFlags.FHidden)]
        [DispIdAttribute(8)]
        public virtual extern void GetDatabaseChanges([In] [MarshalAs(UnmanagedType.BStr)] string bstrTableName, [MarshalAs(UnmanagedType.Struct)] 
            out object pvaKeys, [MarshalAs(UnmanagedType.Struct)] out object pvaChangeType, [In] 
            [Optional] [MarshalAs(UnmanagedType.Struct)] object vlSessionID, [In] 
            [Optional] [MarshalAs(UnmanagedType.Struct)] object vlLocalWaterMark, [In] 
            [Optional] [MarshalAs(UnmanagedType.Struct)] object vlGlobalWaterMark);
        
        /// <summary>
        /// Determines the advisor's timestamps
        /// </summary>
        /// <param name="plSessionID">(output) The current session ID as seen from the point of view of the DBAdvisor associated with the database in which the recordset is opened</param>
        /// <param name="plLocalWaterMark">(output) The current session's local water mark as seen from the point of view of the DBAdvisor associated with the database in which the recordset is opened</param>
        /// <param name="plGlobalWaterMark">(output) The current session's global water mark as seen from the point of view of the DBAdvisor associated with the database in which the recordset is opened</param>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(9)]
        [TypeLibFuncAttribute(TypeLibFuncFlags.FHidden)]
        public virtual extern void GetAdvisorInfo(out int plSessionID, out int plLocalWaterMark, out int plGlobalWaterMark);
        
        /// <summary>
        /// Begins a transaction
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [TypeLibFuncAttribute(TypeLibFuncFlags.FHidden)]
        [DispIdAttribute(10)]
        public virtual extern void BeginTrans();
        
        /// <summary>
        /// Commits a transaction
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [TypeLibFuncAttribute(TypeLibFuncFlags.FHidden)]
        [DispIdAttribute(11)]
        public virtual extern void CommitTrans();
        
        /// <summary>
        /// Rolls back a transaction
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(12)]
        [TypeLibFuncAttribute(TypeLibFuncFlags.FHidden)]
        public virtual extern void Rollback();
        
        /// <summary>
        /// Tracks geometry changes and notify's other DBAdvisor's of changes
        /// </summary>
        /// <param name="bstrTableName">The name of the geometry table to which the change occurred</param>
        /// <param name="vKeys">An array of geometry primitive keys to which the change occurred</param>
        /// <param name="lChangeType">The type of change that occurred (e.g. insert, update, or delete)</param>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(13)]
        [TypeLibFuncAttribute(TypeLibFuncFlags.FHidden)]
        public virtual extern void LogModification([In] [MarshalAs(UnmanagedType.BStr)] string bstrTableName, [In] 
            [MarshalAs(UnmanagedType.Struct)] object vKeys, [In] int lChangeType);
        
        /// <summary>
        /// Retrieves an empty recordset containing coordinate system information
        /// </summary>
        /// <param name="bstrGUID">The GUID of the CoordSys to retrieve</param>
        /// <param name="ppGRecordsetCoordSystem">Pointer to GMRecordset - use the original recordset and add a new row to it.</param>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(14)]
        [TypeLibFuncAttribute(TypeLibFuncFlags.FHidden)]
        public virtual extern void GetCoordSystemRecordset([In] [MarshalAs(UnmanagedType.BStr)] string bstrGUID, [In] 
            [MarshalAs(UnmanagedType.IDispatch)] ref object ppGRecordsetCoordSystem);
        
        /// <summary>
        /// Gets the originating pipes collection for this connection
        /// </summary>
        /// <returns>The connection's originating pipes collection</returns>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(15)]
        [TypeLibFuncAttribute(TypeLibFuncFlags.FHidden)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern GMCollectionReadOnly GetOriginatingPipes();
    }
}
