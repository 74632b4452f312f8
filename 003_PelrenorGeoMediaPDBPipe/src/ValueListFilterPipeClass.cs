/*
 * Wraps a COM value-list filter pipe whose one extra method passes bookmarks to the COM object as
 * a VARIANT. The DefaultMember attribute names InputRecordset as the member late-bound callers
 * reach by default. Creating an instance activates the COM object identified by the Guid.
 */
namespace Pelrenor.GeoMedia.PDBPipe {
    using System.Reflection;
    using System.Runtime.InteropServices;
    using System.Runtime.CompilerServices;
    
    
    /// <summary>
    /// Implementation class for the ComClass ValueListFilterPipeClass
    /// </summary>
    [ComImportAttribute()]
    [GuidAttribute("82E7153B-89A7-49E7-8B9D-31E857413096")]
    [ClassInterfaceAttribute(ClassInterfaceType.None)]
    [DefaultMemberAttribute("InputRecordset")]
    [TypeLibTypeAttribute(((short)(TypeLibTypeFlags.FCanCreate)))]
    public class ValueListFilterPipeClass : _DGMValueListFilter, ValueListFilterPipe {
        /// <summary>
        /// Any managed value passed in is converted to a VARIANT. Which value types are accepted is
        /// decided by the COM object.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(10)]
        [TypeLibFuncAttribute(((short)(TypeLibFuncFlags.FHidden)))]
        public virtual extern void SetInitialBookmarks([InAttribute()] [MarshalAs(UnmanagedType.Struct)] object vBookmarks);
    }
}
