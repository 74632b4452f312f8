namespace Pelrenor.GeoMedia.PClient {
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    
    
    /// <summary>
    /// ConnectionWizard invokes the GeoMedia Connection dialog allowing users to create/edit connections.  Connections appear under the Application Tree node in GeoMedia Explorer.
    /// </summary>
    /// <remarks>
    ///                 Connection Wizard is invoked by application developers through buttons on a toolbar, or through menu item, etc that in turn call:<p/> 
    ///                 NewConnection - Invokes wizard and if finished creates a new connection in the connections collection.<p/> 
    ///                 EditConnection - Invokes wizard and sets up the wizard for editing.<p/> 
    ///                 <p/> 
    ///                 WARNING:  calling the Interface from other languages will cause an error when you shutdown the application<p/> 
    ///             
    /// </remarks>
    [ComImportAttribute()]
    [TypeLibTypeAttribute(TypeLibTypeFlags.FCanCreate | TypeLibTypeFlags.FHidden)]
    [GuidAttribute("FB53B104-DE64-11CF-A1A2-08003601D502")]
    [ClassInterfaceAttribute(ClassInterfaceType.None)]
    public class ConnectionWizardClass : IGMConnectWiz, ConnectionWizard {
        
        /// <summary>
        /// Invokes the wizard and if finished creates a new connection in the connections collection.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(6)]
        public virtual extern int NewConnection();
        
        /// <summary>
        /// Invokes the wizard and sets it up for editing.
        /// </summary>
        /// <param name="index">Ordinal of the connection to edit</param>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(7)]
        public virtual extern int EditConnection([MarshalAs(UnmanagedType.Struct)] object index);
    }
}
