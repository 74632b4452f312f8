namespace Pelrenor.GeoMedia.PView {
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    using System;
    
    
    /// <summary>Collection of color schemes.</summary>
    /// <remarks>
    /// <para>GUID: {2924A570-365A-11D0-A5F7-080036534602}</para>
    /// </remarks>
    [ComImportAttribute()]
    [TypeLibType(TypeLibTypeFlags.FDispatchable | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FHidden)]
    [GuidAttribute("2924A570-365A-11D0-A5F7-080036534602")]
    public interface _DGMColorSchemes : System.Collections.IEnumerable {
        
        /// <summary>Adds new ColorScheme to collection.</summary>
        /// <param name="ColorScheme">
        /// This object is appended to the collection. It is the caller's responsibility to ensure 
        /// that it is a valid ColorScheme object.
        /// </param>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743810)]
        void Append([In()] [MarshalAs(UnmanagedType.Interface)] ColorScheme ColorScheme);
        
        /// <summary>Removes ColorScheme from collection.</summary>
        /// <param name="index">An index value identifying the object being removed from the collection.</param>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743811)]
        [return : MarshalAs(UnmanagedType.Interface)]
        ColorScheme Remove([In()] [MarshalAs(UnmanagedType.Struct)] object index);
        
        /// <summary>Supports the GeoMedia object model.</summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(-4)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden)]
        [return : MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, Custo" +
            "mMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3" +
            "a")]
        new System.Collections.IEnumerator GetEnumerator();
    }
}
