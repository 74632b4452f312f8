namespace Pelrenor.GeoMedia.PClient {
    using System.Runtime.InteropServices;
    
    
    /// <summary>
    /// Delegate for the AfterAdd event.
    /// </summary>
    /// <param name="pConnection">Connection that you created to match the name from BeforeAdd </param>
    /// <param name="canceled">If true, the canceled  operation let the user knows the operation was canceled </param>
    [ComVisibleAttribute(false)]
    public delegate void DGMConnectionsEvents_AfterAddEventHandler([In] [MarshalAs(UnmanagedType.IDispatch)] object pConnection, 
        [In] bool canceled);

    /// <summary>
    /// Collection-level source interface raised by ConnectionsClass. Each operation is bracketed by
    /// a Before/After pair: Add, Delete, Connect, Disconnect, Append and Remove. Any Before handler
    /// can veto by setting cancel to true, and the After event then reports canceled. BeforeAdd
    /// only receives the name, because the connection does not exist yet; AfterAdd delivers the
    /// object created for that name. Add does not insert into the collection, so AfterAdd is not
    /// evidence of membership; that comes only with AfterAppend. Delete closes the connection,
    /// while Remove leaves it open and renumbers the ordinals, so a removed connection must be
    /// closed by the caller. Connections arrive as IDispatch objects and need casting to Connection
    /// before use.
    /// </summary>
    [ComImportAttribute()]
    [TypeLibTypeAttribute(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable)]
    [GuidAttribute("F2A839AA-FCCF-43F4-91B9-21BD4D23E33A")]
    public interface DGMConnectionsEvents {
        
        /// <summary>
        /// Before add.
        /// </summary>
        /// <param name="ConnectionName">Name of the connection that you want to add </param>
        /// <param name="cancel">Add cancels if cancel is set to true  </param>
        [TypeLibFuncAttribute(TypeLibFuncFlags.FHidden)]
        void BeforeAdd([In] [MarshalAs(UnmanagedType.BStr)] string ConnectionName, ref bool cancel);
        
        /// <summary>
        /// After add.
        /// </summary>
        /// <param name="pConnection">Connection that you created to match the name from BeforeAdd </param>
        /// <param name="canceled">If true, the canceled  operation let the user knows the operation was canceled </param>
        [TypeLibFuncAttribute(TypeLibFuncFlags.FHidden)]
        void AfterAdd([In] [MarshalAs(UnmanagedType.IDispatch)] object pConnection, [In] bool canceled);
        
        /// <summary>
        /// Before delete.
        /// </summary>
        /// <param name="pConnection">The connection you want to delete</param>
        /// <param name="cancel">Delete cancels if cancel is set to true  </param>
        [TypeLibFuncAttribute(TypeLibFuncFlags.FHidden)]
        void BeforeDelete([In] [MarshalAs(UnmanagedType.IDispatch)] object pConnection, ref bool cancel);
        
        /// <summary>
        /// After delete.
        /// </summary>
        /// <param name="pConnection">The connection you deleted</param>
        /// <param name="canceled">If true, the canceled  operation let the user knows the operation was canceled </param>
        [TypeLibFuncAttribute(TypeLibFuncFlags.FHidden)]
        void AfterDelete([In] [MarshalAs(UnmanagedType.IDispatch)] object pConnection, [In] bool canceled);
        
        /// <summary>
        /// Before connect.
        /// </summary>
        /// <param name="pConnection">The connection to connect</param>
        /// <param name="cancel">Connect cancels if cancel is set to true  </param>
        void BeforeConnect([In] [MarshalAs(UnmanagedType.IDispatch)] object pConnection, ref bool cancel);
        
        /// <summary>
        /// After connect.
        /// </summary>
        /// <param name="pConnection">The connect connection </param>
        /// <param name="canceled">If true, the canceled  operation let the user knows the operation was canceled </param>
        void AfterConnect([In] [MarshalAs(UnmanagedType.IDispatch)] object pConnection, [In] bool canceled);
        
        /// <summary>
        /// Before disconnect.
        /// </summary>
        /// <param name="pConnection">The connection to disconnect</param>
        /// <param name="cancel">Disconnect cancels if cancel is set to true  </param>
        void BeforeDisconnect([In] [MarshalAs(UnmanagedType.IDispatch)] object pConnection, ref bool cancel);
        
        /// <summary>
        /// After disconnect.
        /// </summary>
        /// <param name="pConnection">The disconnected connection</param>
        /// <param name="canceled">If true, the canceled  operation let the user knows the operation was canceled </param>
        void AfterDisconnect([In] [MarshalAs(UnmanagedType.IDispatch)] object pConnection, [In] bool canceled);
        
        /// <summary>
        /// Before append.
        /// </summary>
        /// <param name="pConnection">The connection you want to append</param>
        /// <param name="cancel">Append cancels if cancel is set to true  </param>
        void BeforeAppend([In] [MarshalAs(UnmanagedType.IDispatch)] object pConnection, ref bool cancel);
        
        /// <summary>
        /// After append.
        /// </summary>
        /// <param name="pConnection">The connection appended</param>
        /// <param name="canceled">If true, the canceled  operation let the user knows the operation was canceled </param>
        void AfterAppend([In] [MarshalAs(UnmanagedType.IDispatch)] object pConnection, [In] bool canceled);
        
        /// <summary>
        /// Before remove.
        /// </summary>
        /// <param name="pConnection">The connection you want to remove</param>
        /// <param name="cancel">Remove cancels if cancel is set to true  </param>
        void BeforeRemove([In] [MarshalAs(UnmanagedType.IDispatch)] object pConnection, ref bool cancel);
        
        /// <summary>
        /// After remove.
        /// </summary>
        /// <param name="pConnection">The connection you removed</param>
        /// <param name="canceled">If true, the canceled  operation let the user knows the operation was canceled </param>
        void AfterRemove([In] [MarshalAs(UnmanagedType.IDispatch)] object pConnection, [In] bool canceled);
    }
}
