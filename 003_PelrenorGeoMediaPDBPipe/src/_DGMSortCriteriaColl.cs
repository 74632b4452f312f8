/*
 * Declares the COM interface that SortKeysClass implements. Append adds a SortKey, and Remove
 * takes an int index and returns a SortKey through an out parameter. Its DispIds match
 * SortKeysClass, and its member order fixes the vtable slots.
 */
namespace Pelrenor.GeoMedia.PDBPipe {
    using System.Runtime.InteropServices;
    using System.Runtime.CompilerServices;
    
    
    /// <summary>
    /// Interface Wrapper for Pelrenor.GeoMedia.PDBPipe._DGMSortCriteriaColl
    /// </summary>
    [ComImportAttribute()]
    [GuidAttribute("781ADEE0-1D38-11D0-AB35-08003601B92F")]
    [TypeLibTypeAttribute(((short)(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable)))]
    public interface _DGMSortCriteriaColl {
        
        [DispIdAttribute(1610743810)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void Append([InAttribute()] [MarshalAs(UnmanagedType.Interface)] SortKey pSortCriteria);
        
        /// <summary>
        /// The out parameter is assigned by the COM object, so callers get nothing back from it if
        /// the call throws.
        /// </summary>
        [DispIdAttribute(1610743811)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void Remove([InAttribute()] int WhichOne, [OutAttribute()] [MarshalAs(UnmanagedType.Interface)] out SortKey ppSortCriteria);
    }
}
