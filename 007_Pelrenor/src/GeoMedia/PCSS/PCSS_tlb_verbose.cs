/*
 * Declares .NET views of COM types from a coordinate-system library: two dispatch interfaces,
 * RefSpaceMgr and TransLinks, and one creatable class, SingleParameterConstraintsClass. None of
 * the members has a managed body. Every call is routed by the COM interop layer to the native
 * object behind the reference, which is matched by the GUIDs and dispatch IDs in the attributes.
 * Both collection types share one pattern: Item is the default member at DISPID 0, and a hidden
 * GetEnumerator at DISPID -4 lets foreach walk them.
 */
namespace Pelrenor.GeoMedia.PCSS {
    using System.Runtime.InteropServices;
    
    
    /// <summary>
    /// ComImport with this GUID ties the interface to an existing COM interface, so changing the
    /// GUID breaks the binding. InterfaceIsIDispatch means calls go through IDispatch::Invoke by
    /// dispatch ID rather than by vtable slot, so each DispId below must match the native type
    /// library.
    /// </summary>
    [System.Runtime.InteropServices.ComImport]
    [System.Runtime.InteropServices.GuidAttribute("06E855C0-49A2-11CE-9CB5-08003601C1AF")]
    [System.Runtime.InteropServices.InterfaceTypeAttribute(ComInterfaceType.InterfaceIsIDispatch)]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(TypeLibTypeFlags.FDispatchable | TypeLibTypeFlags.FNonExtensible)]
    public interface RefSpaceMgr {
        
        /// <summary>
        /// The property carries DispId 3 and so does its getter; the two must agree, because
        /// late-bound callers look the property up by that number.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(3)]
        UnitAndFormatSpec UnitFormatSpec {
            // MarshalAs Interface hands back a COM interface pointer wrapped as UnitAndFormatSpec
            // rather than a copied value, so the caller receives a reference to the object that
            // the native side holds.
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(3)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
            get;
        }
        
        /// <summary>
        /// ProjSpace, GeogSpace and PaperSpace follow the same getter pattern as UnitFormatSpec, at
        /// consecutive dispatch IDs 4, 5 and 6.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(4)]
        ProjSpace ProjSpace {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(4)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
            get;
        }
        
        [System.Runtime.InteropServices.DispIdAttribute(5)]
        GeogSpace GeogSpace {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(5)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
            get;
        }
        
        /// <summary>
        /// Read-only property: no setter is declared, so a managed caller cannot assign PaperSpace
        /// through this interface.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(6)]
        PaperSpace PaperSpace {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(6)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
            get;
        }
        
        /// <summary>
        /// Methods start at DISPID 100, which keeps them apart from the property IDs 3 to 6. Points
        /// is In/Out by ref, so the native side receives the caller's array and can pass a
        /// different array reference back.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(100)]
        void TransformPoints([System.Runtime.InteropServices.In] CSPointConstants InputPointType, [System.Runtime.InteropServices.In] int InputSpaceID, [System.Runtime.InteropServices.In] CSPointConstants OutputPointType, [System.Runtime.InteropServices.In] int OutputSpaceID, [System.Runtime.InteropServices.In] int Count, [System.Runtime.InteropServices.In, System.Runtime.InteropServices.Out] ref System.Array Points);
        
        /// <summary>
        /// The single-point form of TransformPoints. X, Y and Z are In/Out refs, so the caller's
        /// variables carry the input coordinates in and are read back after the call, which means
        /// the caller's original input values should not be relied on once it returns.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(101)]
        void TransformPoint([System.Runtime.InteropServices.In] CSPointConstants InputPointType, [System.Runtime.InteropServices.In] int InputSpaceID, [System.Runtime.InteropServices.In] CSPointConstants OutputPointType, [System.Runtime.InteropServices.In] int OutputSpaceID, [System.Runtime.InteropServices.In, System.Runtime.InteropServices.Out] ref double X, [System.Runtime.InteropServices.In, System.Runtime.InteropServices.Out] ref double Y, [System.Runtime.InteropServices.In, System.Runtime.InteropServices.Out] ref double Z);
        
        /// <summary>
        /// FHidden only keeps this method out of object browsers and IntelliSense. It can still be
        /// called by dispatch ID 102. The file name is marshalled as a BSTR.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FHidden)]
        [System.Runtime.InteropServices.DispIdAttribute(102)]
        void LoadUsingPrimaryFromMGEfile([System.Runtime.InteropServices.In, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string MGEfileName);
        
        /// <summary>
        /// The inputs are passed by value. The result comes back only through the out parameter,
        /// not as a return value.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(103)]
        void GetMeridianConvergence([System.Runtime.InteropServices.In] double Longitude, [System.Runtime.InteropServices.In] double Latitude, [System.Runtime.InteropServices.In] double Height, out double MeridianConvergence);
        
        /// <summary>
        /// The validity answer comes back through an out bool. Over COM, a bool parameter is
        /// marshalled as VARIANT_BOOL by default.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(104)]
        void IsTransformationValid([System.Runtime.InteropServices.In] CSPointConstants InputPointType, [System.Runtime.InteropServices.In] int InputSpaceID, [System.Runtime.InteropServices.In] CSPointConstants OutputPointType, [System.Runtime.InteropServices.In] int OutputSpaceID, out bool IsValid);
        
        /// <summary>
        /// The three out doubles are filled by the native call. A caller must read K, H and S after
        /// the call rather than expecting a return value.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(105)]
        void GetScaleFactors([System.Runtime.InteropServices.In] double Longitude, [System.Runtime.InteropServices.In] double Latitude, [System.Runtime.InteropServices.In] double Height, out double K, out double H, out double S);
    }
    
    /// <summary>
    /// FCanCreate together with ComImport lets managed code write new
    /// SingleParameterConstraintsClass(), which creates the COM object identified by this GUID.
    /// ClassInterfaceType.None exposes no generated class interface, only the listed interfaces.
    /// </summary>
    [System.Runtime.InteropServices.ComImport]
    [System.Reflection.DefaultMemberAttribute("Item")]
    [System.Runtime.InteropServices.GuidAttribute("0FDDA0F9-F967-11D0-BC0C-080036EA3003")]
    [System.Runtime.InteropServices.ClassInterfaceAttribute(ClassInterfaceType.None)]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(TypeLibTypeFlags.FCanCreate)]
    public class SingleParameterConstraintsClass : DGMSingleParameterConstraints, SingleParameterConstraints, System.Collections.IEnumerable {
        
        /// <summary>
        /// Each member is virtual extern with InternalCall, so the call has no managed body and is
        /// forwarded to the COM object. The dispatch IDs must stay identical to those of the
        /// implemented interface.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743809)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        public virtual extern SingleParameterConstraint Add();
        
        /// <summary>
        /// Which index base Delete expects is decided by the native collection, so callers should
        /// use the same convention as Item.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743810)]
        public virtual extern void Delete([System.Runtime.InteropServices.In] int index);
        
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743811)]
        public virtual extern void DeleteAll();
        
        /// <summary>
        /// DispId 0 is DISPID_VALUE, the default member. With DefaultMember("Item") on the class,
        /// late-bound callers can index the object directly instead of naming Item.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(0)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        public virtual extern SingleParameterConstraint Item([System.Runtime.InteropServices.In] int index);
        
        /// <summary>
        /// DispId -4 is DISPID_NEWENUM. The custom marshaler turns the native IEnumVARIANT into a
        /// System.Collections.IEnumerator, which is what lets foreach iterate the collection.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(-4)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FHidden)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        public virtual extern System.Collections.IEnumerator GetEnumerator();
    }

    
    /// <summary>
    /// Dispatch interface for a collection of Link objects. As with the class above, DefaultMember
    /// and DISPID 0 on Item make Item the default member for late-bound access.
    /// </summary>
    [System.Runtime.InteropServices.ComImport]
    [System.Reflection.DefaultMemberAttribute("Item")]
    [System.Runtime.InteropServices.GuidAttribute("7080A268-80F3-11CF-A183-08003601D502")]
    [System.Runtime.InteropServices.InterfaceTypeAttribute(ComInterfaceType.InterfaceIsIDispatch)]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(TypeLibTypeFlags.FDispatchable | TypeLibTypeFlags.FNonExtensible)]
    public interface TransLinks {
        
        /// <summary>
        /// Count is read-only here. The interface offers Append and RemoveAll to change the
        /// contents, but no removal of a single entry.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(3)]
        int Count {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(3)]
            get;
        }
        
        /// <summary>
        /// lpLink is passed as a COM interface pointer, so the collection receives a reference to
        /// the caller's Link object rather than a copy. The meaning of Strengthen and
        /// DirectionToStrengthen is defined by the native side.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(100)]
        void Append([System.Runtime.InteropServices.In, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] Link lpLink, [System.Runtime.InteropServices.In] bool Strengthen, [System.Runtime.InteropServices.In] CSTransDirectionConstants DirectionToStrengthen);

        /// <summary>
        /// Item returns a Link interface reference at DispId 0. The valid index range depends on
        /// the native collection and its Count.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(0)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        Link Item([System.Runtime.InteropServices.In] int index);
        
        /// <summary>
        /// Clears the collection in a single call. Link references taken earlier through Item stay
        /// valid as COM objects, but they are no longer members of the collection.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(101)]
        void RemoveAll();
        
        /// <summary>
        /// Hidden from browsers, but still found by foreach through DISPID -4 and the
        /// IEnumVARIANT-to-IEnumerator custom marshaler.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FHidden)]
        [System.Runtime.InteropServices.DispIdAttribute(-4)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        System.Collections.IEnumerator GetEnumerator();
    }
}
