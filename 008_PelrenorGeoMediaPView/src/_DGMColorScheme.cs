namespace Pelrenor.GeoMedia.PView {
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    using System;
    
    
    /// <summary>Object that represents a single colour scheme.</summary>
    /// <remarks>
    /// <para>GUID: {8BEF86E0-366F-11D0-A5F7-080036534602}</para>
    /// </remarks>
    [ComImportAttribute()]
    [GuidAttribute("8BEF86E0-366F-11D0-A5F7-080036534602")]
    [TypeLibType(TypeLibTypeFlags.FDispatchable | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FHidden)]
    public interface _DGMColorScheme {
        
        /// <summary>Property containing the colour scheme colours.</summary>
        /// <returns>Returns an array of OLE_COLOR values.</returns>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(1610743814)]
        [return : MarshalAs(UnmanagedType.Struct)]
        object get_Colors();
        
        /// <summary>Sets the colour scheme colours.</summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(1610743814)]
        void set_Colors([In()] [MarshalAs(UnmanagedType.Struct)] ref object pvsaColorScheme);
    }
}
