namespace Pelrenor.GeoMedia.PClient {
    using System.Runtime.InteropServices;
    
    
    /// <summary>
    /// Delegate for the RecordProcessed event.
    /// </summary>
    /// <param name="lProcessedRecords">lProcessedRecords records have been processed thus far. </param>
    /// <param name="ErrorMessage">If non-empty, this is an error message from an error that occured in creation. </param>
    /// <param name="vbCancelRemainingRecords">Set to true in order to terminate the current copy/paste operation</param>
    [ComVisibleAttribute(false)]
    public delegate void DGMClipboardEvents_RecordProcessedEventHandler([In] int lProcessedRecords, 
        [In] [MarshalAs(UnmanagedType.BStr)] string ErrorMessage, out bool vbCancelRemainingRecords);

    /// <summary>
    /// Outgoing event interface for copy/paste operations, implemented by the sink rather than
    /// called by clients. It carries no DispId attributes, so dispatch relies on member order and
    /// names. Setting vbCancelRemainingRecords stops the remaining records, and a non-empty
    /// ErrorMessage reports a failure on the current record.
    /// </summary>
    [ComImportAttribute()]
    [TypeLibTypeAttribute(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable)]
    [GuidAttribute("915B6017-C714-4863-A0F2-BB2922662742")]
    public interface DGMClipboardEvents {
        /// <param name="lProcessedRecords">lProcessedRecords records have been processed thus far. </param>
        /// <param name="ErrorMessage">If non-empty, this is an error message from an error that occured in creation. </param>
        /// <param name="vbCancelRemainingRecords">Set to true in order to terminate the current copy/paste operation</param>
        void RecordProcessed([In] int lProcessedRecords, 
            [In] [MarshalAs(UnmanagedType.BStr)] string ErrorMessage, out bool vbCancelRemainingRecords);
    }
}
