namespace Pelrenor.GeoMedia.PClient {
    
    
    /// <summary>
    /// Constants for GMConnection Mode and Status properties
    /// </summary>
    public abstract class ConnectionConstants {
        
        /// <summary>
        /// Connection Mode is Read/Write.
        /// </summary>
        public const int gmcModeReadWrite = 1;
        
        /// <summary>
        /// Connection Mode is Read-Only.
        /// </summary>
        public const int gmcModeReadOnly = 0;

        /// <summary>
        /// Connection is Open
        /// </summary>
        public const int gmcStatusOpen = 1;
        
        /// <summary>
        /// Connection is Closed
        /// </summary>
        public const int gmcStatusClosed = 0;
    }
}
