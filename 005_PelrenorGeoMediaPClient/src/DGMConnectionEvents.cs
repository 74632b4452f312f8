namespace Pelrenor.GeoMedia.PClient {
    using System.Runtime.InteropServices;
    
    
    /// <summary>
    /// Delegate for the BeforeConnect event.
    /// </summary>
    /// <param name="cancel">Connect cancels if cancel is set to true  </param>	
    [ComVisibleAttribute(false)]
    public delegate void DGMConnectionEvents_BeforeConnectEventHandler(out bool cancel);
    
    /// <summary>
    /// Delegate for the AfterConnect event.
    /// </summary>
    /// <param name="canceled">If true, the canceled operation let the user knows the operation was canceled </param>
    [ComVisibleAttribute(false)]
    public delegate void DGMConnectionEvents_AfterConnectEventHandler([In] bool canceled);
    
    /// <summary>
    /// Delegate for the BeforeDisconnect event.
    /// </summary>
    /// <param name="cancel">Disconnect cancels if cancel is set to true  </param>	
    [ComVisibleAttribute(false)]
    public delegate void DGMConnectionEvents_BeforeDisconnectEventHandler(out bool cancel);
    
    /// <summary>
    /// Delegate for the AfterDisconnect event.
    /// </summary>
    /// <param name="canceled">If true, the canceled operation let the user knows the operation was canceled </param>
    [ComVisibleAttribute(false)]
    public delegate void DGMConnectionEvents_AfterDisconnectEventHandler([In] bool canceled);
    
    /// <summary>
    /// Source interface that ConnectionClass exposes through ComSourceInterfaces for per-connection
    /// events. Before events carry an out cancel flag; setting it to true aborts Connect or
    /// Disconnect. The matching After event then receives canceled, so a handler can tell a
    /// completed operation from an aborted one. Because cancel is an out parameter, every Before
    /// handler must assign it, and false lets the operation proceed.
    /// </summary>
    [ComImportAttribute()]
    [TypeLibTypeAttribute(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable)]
    [GuidAttribute("015626DB-3C8D-4998-A3BA-BFCB6D093218")]
    public interface DGMConnectionEvents {
        
        /// <summary>
        /// Before connect.
        /// </summary>
        /// <param name="cancel">Connect cancels if cancel is set to true  </param>
        void BeforeConnect(ref bool cancel);
        
        /// <summary>
        /// After connect.
        /// </summary>
        /// <param name="canceled">If true, the canceled  operation let the user knows the operation was canceled </param>
        void AfterConnect([In] bool canceled);
        
        /// <summary>
        /// Before disconnect.
        /// </summary>
        /// <param name="cancel">Disconnect cancels if cancel is set to true  </param>
        void BeforeDisconnect(ref bool cancel);
        
        /// <summary>
        /// After disconnect.
        /// </summary>
        /// <param name="canceled">If true, the canceled  operation let the user knows the operation was canceled </param>
        void AfterDisconnect([In] bool canceled);
    }
}
