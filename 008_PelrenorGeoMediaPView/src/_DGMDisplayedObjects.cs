namespace Pelrenor.GeoMedia.PView {
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    using System;
    
    
    /// <summary>
    /// Collection of objects displayed by a View. Not persistable. Contains both
    /// permanently and temporarily featured objects.
    /// </summary>
    /// <remarks>
    /// <para>GUID: {27D11EC1-C876-11CF-AF3A-08003601DC84}</para>
    /// </remarks>
    [ComImportAttribute()]
    [TypeLibType(TypeLibTypeFlags.FDispatchable | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FHidden)]
    [GuidAttribute("27D11EC1-C876-11CF-AF3A-08003601DC84")]
    public interface _DGMDisplayedObjects : System.Collections.IEnumerable {
        
        /// <summary>
        /// Sets the display color for the object displayed in the cache, or in a temporary
        /// feature.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1)]
        void SetDisplayColor([In()] int displayColor);
        
        /// <summary>
        /// Specifies the index used to identify a particular item in DisplayedObjects.
        /// Returns one of the following: Item(Int) - the index to identify a particular
        /// object. Default value is 0. Item(IGMGeometry2d) - a vector object that identifies
        /// a particular item. This object must be identical to the item in the collection
        /// you would like to identify. Item(IGMObjectKey) - specifies an object key, which
        /// identifies a particular item. This object must be identical to the item in the collection
        /// you would like to identify.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(2)]
        [return : MarshalAs(UnmanagedType.IDispatch)]
        object Item([In()] [MarshalAs(UnmanagedType.Struct)] object index);
        
        /// <summary>Adds a vector object to the view.</summary>
        /// <param name="pGMObject">Vector object to be added.</param>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(4)]
        void Add([In()] [MarshalAs(UnmanagedType.IDispatch)] object pGMObject);
        
        /// <summary>Removes a vector object from the view.</summary>
        /// <param name="pGMObject">
        /// Vector object to be removed from the view. This object must be identical to the item
        /// in the collection you would like to remove.
        /// </param>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(5)]
        void Remove([In()] [MarshalAs(UnmanagedType.IDispatch)] object pGMObject);
        
        /// <summary>Clears the container.</summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(6)]
        void Clear();
        
        /// <summary>Determines membership in the collection DisplayedObjects.</summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(7)]
        void IsMember([In()] [MarshalAs(UnmanagedType.IDispatch)] object pGMObject, out bool pMember);
        
        /// <summary>Gets bounding box of objects in collection.</summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(8)]
        void GetRange(out double x1, out double y1, out double z1, out double x2, out double y2, out double z2);
        
        /// <summary>Enumerates collection object.</summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(-4)]
        [TypeLibFunc(TypeLibFuncFlags.FRestricted)]
        [return : MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, Custo" +
            "mMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3" +
            "a")]
        new System.Collections.IEnumerator GetEnumerator();
    }
}
