/*
 * Declares the COM interface of a function-parameter collection whose only member is an
 * enumerator. A custom marshaler turns the COM enumerator into an IEnumerator so that foreach can
 * walk the collection.
 */
namespace Pelrenor.GeoMedia.PDBPipe {
    using System;
    using System.Runtime.InteropServices;
    using System.Runtime.CompilerServices;
    
    
    /// <summary>
    /// Interface Wrapper for Pelrenor.GeoMedia.PDBPipe._FunctionParameters
    /// </summary>
    [ComImportAttribute()]
    [GuidAttribute("F543BED0-00E9-11D5-A3B4-080036872004")]
    [TypeLibTypeAttribute(((short)(TypeLibTypeFlags.FDispatchable | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible)))]
    public interface _FunctionParameters : System.Collections.IEnumerable {
        
        /// <summary>
        /// The new modifier hides IEnumerable.GetEnumerator so that this marshaled declaration is
        /// the one used.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(-4)]
        [TypeLibFuncAttribute(((short)(TypeLibFuncFlags.FHidden)))]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, Custo" +
            "mMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a" +
            "")]
        new System.Collections.IEnumerator GetEnumerator();
    }
}
