/*
 * Wraps a COM collection of SortKey objects. Append passes a SortKey in, and Remove takes an int
 * index and hands a SortKey back through its out parameter; the COM object carries out both calls.
 */
namespace Pelrenor.GeoMedia.PDBPipe {
    using System.Runtime.InteropServices;
    using System.Runtime.CompilerServices;
    
    
    /// <summary>
    /// Implementation class for the ComClass SortKeysClass
    /// </summary>
    [ComImportAttribute()]
    [GuidAttribute("781ADEE1-1D38-11D0-AB35-08003601B92F")]
    [ClassInterfaceAttribute(ClassInterfaceType.None)]
    [TypeLibTypeAttribute(((short)(TypeLibTypeFlags.FCanCreate)))]
    public class SortKeysClass : _DGMSortCriteriaColl, SortKeys {
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610743810)]
        public virtual extern void Append([InAttribute()] [MarshalAs(UnmanagedType.Interface)] SortKey pSortCriteria);
        
        /// <summary>
        /// Which index values are valid, and what happens when one is out of range, is decided by
        /// the COM object; a failure comes back as an exception.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610743811)]
        public virtual extern void Remove([InAttribute()] int WhichOne, [OutAttribute()] [MarshalAs(UnmanagedType.Interface)] out SortKey ppSortCriteria);
    }
}
