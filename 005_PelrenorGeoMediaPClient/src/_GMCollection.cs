/*
 * Declares a dual COM interface that lets managed code add, remove and enumerate items in an
 * unmanaged collection. The runtime supplies every method body and forwards each call to the COM
 * object, so the interface only describes slots, dispatch ids and how arguments are marshaled.
 * Declaration order fixes the vtable slots, so reordering members breaks calls.
 */
namespace Pelrenor.GeoMedia.PClient {
    using System;
    using System.Collections;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    
    
    [Guid("0971342A-9D72-11D5-9283-0000E22B9EF0")]
    [TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable)]
    [ComImport()]
    public interface _GMCollection : IEnumerable {
        
        /// <summary>
        /// Each argument travels as a VARIANT. The key, before and after arguments may be omitted,
        /// and what the COM object does with them is decided on its side.
        /// </summary>
        [DispId(2)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Add([In] [MarshalAs(UnmanagedType.Struct)] object vItem, [In, Optional] [MarshalAs(UnmanagedType.Struct)] object vKey, [In, Optional] [MarshalAs(UnmanagedType.Struct)] object vBefore, [In, Optional] [MarshalAs(UnmanagedType.Struct)] object vAfter);
        
        [DispId(3)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Remove([In] [MarshalAs(UnmanagedType.Struct)] object vIndex);
        
        [DispId(-4)]
        [TypeLibFunc(((short)(64)))]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, Cu" +
            "stomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        new IEnumerator GetEnumerator();
    }
}
