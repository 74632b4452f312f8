/*
 * Creatable counterpart of TraversalExtensionClass with a different Guid. It implements
 * _TraversalExtensionInit as well as _TraversalExtension, and forwards the same two bookmark
 * methods to the COM object. The managed class holds no state.
 */
namespace Pelrenor.GeoMedia.PDBPipe {
    using System.Runtime.InteropServices;
    using System.Runtime.CompilerServices;
    
    
    /// <summary>
    /// Implementation class for the ComClass TraversalExtensionInitClass
    /// </summary>
    [ComImportAttribute()]
    [GuidAttribute("097134B9-9D72-11D5-9283-0000E22B9EF0")]
    [ClassInterfaceAttribute(ClassInterfaceType.None)]
    [TypeLibTypeAttribute(((short)(TypeLibTypeFlags.FCanCreate | TypeLibTypeFlags.FHidden)))]
    public class TraversalExtensionInitClass : _TraversalExtensionInit, TraversalExtensionInit, _TraversalExtension {
        [return: MarshalAs(UnmanagedType.Struct)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        public virtual extern object GetInputBookmarks([InAttribute()] [ComAliasNameAttribute("Pelrenor.GeoMedia.PDBPipe.RAWBOOKMARK")] int lRawBookmark);
        
        /// <summary>
        /// pGRecordset crosses as a COM interface pointer and lRawBookmark as an int. The result
        /// comes back as a VARIANT converted to object, so callers must inspect or cast it.
        /// </summary>
        [return: MarshalAs(UnmanagedType.Struct)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        public virtual extern object GetOutputBookmarks([InAttribute()] [MarshalAs(UnmanagedType.Interface)] GRecordset pGRecordset, [InAttribute()] [ComAliasNameAttribute("Pelrenor.GeoMedia.PDBPipe.RAWBOOKMARK")] int lRawBookmark);
    }
}
