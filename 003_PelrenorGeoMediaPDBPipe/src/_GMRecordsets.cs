/*
 * Declares a recordset collection interface that extends GRecordsets. It redeclares GetEnumerator,
 * Append and Remove with new, so that each sits in this interface's own vtable with its own DispId
 * and marshaling. Their order must match the COM layout.
 */
namespace Pelrenor.GeoMedia.PDBPipe {
    using System;
    using System.Runtime.InteropServices;
    using System.Runtime.CompilerServices;
    
    
    /// <summary>
    /// Interface Wrapper for Pelrenor.GeoMedia.PDBPipe._GMRecordsets
    /// </summary>
    [ComImportAttribute()]
    [GuidAttribute("097133FF-9D72-11D5-9283-0000E22B9EF0")]
    [TypeLibTypeAttribute(((short)(TypeLibTypeFlags.FDispatchable | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible)))]
    public interface _GMRecordsets : GRecordsets {
        
        /// <summary>
        /// A custom marshaler adapts the COM enumerator so that foreach over the collection yields
        /// its entries as objects.
        /// </summary>
        [TypeLibFuncAttribute(((short)(TypeLibFuncFlags.FHidden)))]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(-4)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, Custo" +
            "mMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a" +
            "")]
        new System.Collections.IEnumerator GetEnumerator();
        
        [DispIdAttribute(3)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        new void Append([InAttribute()] [MarshalAs(UnmanagedType.Interface)] GRecordset pObject);
        
        /// <summary>
        /// vIndex crosses as a VARIANT, so the COM object decides which index or key types are
        /// valid.
        /// </summary>
        [DispIdAttribute(4)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        new void Remove([InAttribute()] [MarshalAs(UnmanagedType.Struct)] object vIndex);
    }
}
