/*
 * Declares the COM interface that ValueListFilterPipeClass implements, containing only the hidden
 * SetInitialBookmarks, which takes a VARIANT. The DefaultMember attribute names InputRecordset for
 * late-bound access.
 */
namespace Pelrenor.GeoMedia.PDBPipe {
    using System.Reflection;
    using System.Runtime.InteropServices;
    using System.Runtime.CompilerServices;
    
    
    /// <summary>
    /// Interface Wrapper for Pelrenor.GeoMedia.PDBPipe._DGMValueListFilter
    /// </summary>
    [ComImportAttribute()]
    [GuidAttribute("C6430971-BD48-4A91-B264-3DD420A39A2C")]
    [DefaultMemberAttribute("InputRecordset")]
    [TypeLibTypeAttribute(((short)(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable)))]
    public interface _DGMValueListFilter {
        
        /// <summary>
        /// DispId 10 must match the type library and the implementing class.
        /// </summary>
        [TypeLibFuncAttribute(((short)(TypeLibFuncFlags.FHidden)))]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(10)]
        void SetInitialBookmarks([InAttribute()] [MarshalAs(UnmanagedType.Struct)] object vBookmarks);
    }
}
