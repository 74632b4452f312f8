/*
 * Declares the COM interface of a collection of QueryFolder objects. It has the same layout as
 * _DGMQueries: an enumerator adapted by a custom marshaler, followed by Append and Remove. The
 * member order fixes the vtable slots.
 */
namespace Pelrenor.GeoMedia.PDBPipe {
    using System;
    using System.Runtime.InteropServices;
    using System.Runtime.CompilerServices;
    
    
    /// <summary>
    /// Interface Wrapper for Pelrenor.GeoMedia.PDBPipe._DGMQueryFolders
    /// </summary>
    [ComImportAttribute()]
    [GuidAttribute("7BD2C6F3-4324-11D0-AB67-08003601B92F")]
    [TypeLibTypeAttribute(((short)(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable)))]
    public interface _DGMQueryFolders : System.Collections.IEnumerable {
        
        /// <summary>
        /// The new modifier hides IEnumerable.GetEnumerator, so this declaration, with its
        /// marshaler and DispId, is the one placed in this interface's vtable.
        /// </summary>
        [TypeLibFuncAttribute(((short)(TypeLibFuncFlags.FHidden)))]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(-4)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, Custo" +
            "mMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a" +
            "")]
        new System.Collections.IEnumerator GetEnumerator();
        
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610743811)]
        void Append([InAttribute()] [MarshalAs(UnmanagedType.Interface)] QueryFolder pQueryFolder);
        
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610743812)]
        void Remove([InAttribute()] [MarshalAs(UnmanagedType.Struct)] object index);
    }
}
