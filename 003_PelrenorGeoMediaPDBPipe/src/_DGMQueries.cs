/*
 * Declares the COM interface of a collection of Query objects. GetEnumerator lets foreach walk it,
 * with a custom marshaler turning the COM enumerator into an IEnumerator, and Append and Remove
 * change its contents. Because this is a ComImport interface, the declared order of its members
 * sets the vtable slots, so reordering them would call the wrong native method.
 */
namespace Pelrenor.GeoMedia.PDBPipe {
    using System;
    using System.Runtime.InteropServices;
    using System.Runtime.CompilerServices;
    
    
    /// <summary>
    /// Interface Wrapper for Pelrenor.GeoMedia.PDBPipe._DGMQueries
    /// </summary>
    [ComImportAttribute()]
    [GuidAttribute("ED5882C0-CDE7-11CF-B631-080036730002")]
    [TypeLibTypeAttribute(((short)(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable)))]
    public interface _DGMQueries : System.Collections.IEnumerable {
        
        [TypeLibFuncAttribute(((short)(TypeLibFuncFlags.FHidden)))]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(-4)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, Custo" +
            "mMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a" +
            "")]
        new System.Collections.IEnumerator GetEnumerator();
        
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610743811)]
        void Append([InAttribute()] [MarshalAs(UnmanagedType.Interface)] Query pQuery);
        
        /// <summary>
        /// index is passed as a VARIANT, so the key types Remove accepts are decided by the COM
        /// object.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610743812)]
        void Remove([InAttribute()] [MarshalAs(UnmanagedType.Struct)] object index);
    }
}
