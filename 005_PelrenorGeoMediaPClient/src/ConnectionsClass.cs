namespace Pelrenor.GeoMedia.PClient {
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    using System.Collections;
    using System.Reflection;
    
    
    /// <summary>
    /// Starting point for interaction between the GMSession and GMConnection objects
    /// </summary>
    [ComImportAttribute()]
    [TypeLibTypeAttribute(TypeLibTypeFlags.FCanCreate)]
    [ClassInterfaceAttribute(ClassInterfaceType.None)]
    [DefaultMemberAttribute("Item")]
    [ComSourceInterfacesAttribute(typeof(DGMConnectionsEvents))]
    [GuidAttribute("DCDADEB0-DCC9-11CF-A1A2-08003601D502")]
    public partial class ConnectionsClass : DGMConnections, Connections, DGMConnectionsEvents_Event, IEnumerable {
        
        /// <summary>
        /// Creates a new GMConnection and returns it; the connection is NOT appended to the collection.
        /// </summary>
        /// <param name="Name">New connection name</param>
        /// <returns>The new GMConnection object</returns>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [TypeLibFuncAttribute(TypeLibFuncFlags.FHidden)]
        [DispIdAttribute(1610743813)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern Connection Add([In] [MarshalAs(UnmanagedType.BStr)] string Name);
        
        /// <summary>
        /// Connection retrieved by ordinal
        /// </summary>
        /// <param name="index">Connection ordinal</param>
        /// <returns>Connection at ordinal</returns>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(0)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern Connection Item([In] [MarshalAs(UnmanagedType.Struct)] object index);
        
        /// <summary>
        /// Deletes (removes) a connection from the collection and closes it
        /// </summary>
        /// <param name="index">Ordinal - lets you use a Variant, Index or Name (string)</param>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610743815)]
        [TypeLibFuncAttribute(TypeLibFuncFlags.FHidden)]
        public virtual extern void Delete([In] [MarshalAs(UnmanagedType.Struct)] object index);
        
        /// <summary>
        /// Returns an IEnumVARIANT - rarely used directly (most languages have syntax to make use of these without going directly against the interface)
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [TypeLibFuncAttribute(TypeLibFuncFlags.FHidden)]
        [DispIdAttribute(-4)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        public virtual extern IEnumerator GetEnumerator();
        
        /// <summary>
        /// Appends a connection to the collection
        /// </summary>
        /// <param name="Connection">Connection to append to the end of the collection</param>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610743817)]
        public virtual extern void Append([In] [MarshalAs(UnmanagedType.Interface)] Connection Connection);
        
        /// <summary>
        /// Removes the connection from the collection without closing it
        /// </summary>
        /// <param name="index">Ordinal</param>
        /// <returns>GMConnection at index</returns>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610743818)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern Connection Remove([In] [MarshalAs(UnmanagedType.Struct)] object index);
    }
}
