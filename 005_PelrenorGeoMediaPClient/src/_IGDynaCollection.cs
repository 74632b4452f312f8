/*
 * Declares a hidden dual COM interface that extends the counted collection with appending objects
 * and deleting them by name. A .NET COM interface does not inherit its base's vtable slots, so the
 * base members are declared again first, in the base's order.
 */
namespace Pelrenor.GeoMedia.PClient {
    using System;
    using System.Collections;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    
    
    [Guid("05F57EB0-720B-11CF-8357-08003601E5F9")]
    [TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable)]
    [ComImport()]
    public interface _IGDynaCollection : _IGCollection {
        
        /// <summary>
        /// Uses the same dispatch id as the base Count, so both resolve to one property on the COM
        /// object.
        /// </summary>
        [DispId(1610743808)]
        new short Count {
            [DispId(1610743808)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
        }
        
        [DispId(-4)]
        [TypeLibFunc(((short)(64)))]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, Cu" +
            "stomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        new IEnumerator GetEnumerator();
        
        /// <summary>
        /// Appended objects are marshaled as IDispatch pointers. Moving this method or Delete above
        /// the restated base members would shift every slot.
        /// </summary>
        [DispId(1610809344)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Append([In] [MarshalAs(UnmanagedType.IDispatch)] object Object);
        
        [DispId(1610809345)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Delete([In] [MarshalAs(UnmanagedType.BStr)] string Name);
    }
}
