/*
 * Wraps a COM traversal extension whose two methods turn a raw bookmark into bookmarks. One works
 * from the int alone; the other also takes a GRecordset. Each returns a VARIANT as object. The
 * type library flags lack FCanCreate, unlike TraversalExtensionInitClass, so the type library does
 * not mark this class creatable.
 */
namespace Pelrenor.GeoMedia.PDBPipe {
    using System.Runtime.InteropServices;
    using System.Runtime.CompilerServices;
    
    
    /// <summary>
    /// Implementation class for the ComClass TraversalExtensionClass
    /// </summary>
    [ComImportAttribute()]
    [GuidAttribute("0971344A-9D72-11D5-9283-0000E22B9EF0")]
    [ClassInterfaceAttribute(ClassInterfaceType.None)]
    [TypeLibTypeAttribute(((short)(TypeLibTypeFlags.FHidden)))]
    public class TraversalExtensionClass : _TraversalExtension, TraversalExtension {
        /// <summary>
        /// ComAliasName keeps the RAWBOOKMARK type name from the type library, but in managed code
        /// the parameter is a plain int passed by value.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(4)]
        [return: MarshalAs(UnmanagedType.Struct)]
        public virtual extern object GetInputBookmarks([InAttribute()] [ComAliasNameAttribute("Pelrenor.GeoMedia.PDBPipe.RAWBOOKMARK")] int lRawBookmark);
        
        [return: MarshalAs(UnmanagedType.Struct)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(5)]
        public virtual extern object GetOutputBookmarks([InAttribute()] [MarshalAs(UnmanagedType.Interface)] GRecordset pGRecordset, [InAttribute()] [ComAliasNameAttribute("Pelrenor.GeoMedia.PDBPipe.RAWBOOKMARK")] int lRawBookmark);
    }
}
