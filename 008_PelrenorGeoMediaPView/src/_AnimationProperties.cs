namespace Pelrenor.GeoMedia.PView {
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    using System;
    
    
    /// <summary>The _AnimationProperties interface.</summary>
    /// <remarks>
    /// <para>GUID: {097134DF-9D72-11D5-9283-0000E22B9EF0}</para>
    /// </remarks>
    [ComImportAttribute()]
    [TypeLibType(TypeLibTypeFlags.FDispatchable | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDual)]
    [GuidAttribute("097134DF-9D72-11D5-9283-0000E22B9EF0")]
    public interface _AnimationProperties : System.Collections.IEnumerable {

        /// <summary>Supports the GeoMedia object model.</summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(-4)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden)]
        [return : MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, Custo" +
            "mMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3" +
            "a")]
        new System.Collections.IEnumerator GetEnumerator();
        
        /// <param name="pAnimationProperty">An input IGMAnimationProperty parameter.</param>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(2)]
        void Append(
                [In()]
                [MarshalAs(UnmanagedType.Interface)]
                AnimationProperty pAnimationProperty, 
                [In()]
                [Optional()]
                [MarshalAs(UnmanagedType.Struct)]
                object vBeforeIndex);
        
        /// <param name="vIndex">An input index value.</param>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(3)]
        [return : MarshalAs(UnmanagedType.Interface)]
        AnimationProperty Remove([In()] [MarshalAs(UnmanagedType.Struct)] object vIndex);
    }
}
