/*
 * Declares a hidden dual COM interface for a counted collection. It gives managed code the item
 * count and an enumerator bound to the COM new-enum slot, with both bodies supplied by the
 * runtime.
 */
namespace Pelrenor.GeoMedia.PClient {
    using System;
    using System.Collections;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    
    
    [Guid("3BD80880-7126-11CF-8357-08003601E5F9")]
    [TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable)]
    [ComImport()]
    public interface _IGCollection : IEnumerable {
        
        /// <summary>
        /// Count is a 16-bit value, so the interface cannot report more than 32767 items.
        /// </summary>
        [DispId(1610743808)]
        short Count {
            [DispId(1610743808)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
        }
        
        /// <summary>
        /// Redeclared with new so that enumeration goes through this COM slot rather than through
        /// IEnumerable's method.
        /// </summary>
        [DispId(-4)]
        [TypeLibFunc(((short)(64)))]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, Cu" +
            "stomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        new IEnumerator GetEnumerator();
    }
}
