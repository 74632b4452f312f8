/*
 * Declares the managed view of a native COM interface that holds a set of projection settings, so
 * .NET code can read and write them on a COM object through a runtime-callable wrapper. The
 * settings come in named pairs: one BSTR string property, and one typed property (double, int or
 * an enum). In every pair the string form sits at an even DispId and the typed form at the next
 * odd one, from 14 through 39. No accessor has a managed body, because each is InternalCall and
 * the runtime forwards it to the COM object's vtable in declaration order. The one get-only
 * member, ProjAlgorithmStrings, hands back another COM interface.
 */
namespace Pelrenor.GeoMedia.PCSS {
    using System.Runtime.InteropServices;
    
    
    /// <summary>
    /// ComImport tells the runtime that this interface is defined by native COM and never
    /// implemented in managed code. Casting a COM wrapper to it runs QueryInterface with the Guid
    /// below, and the cast throws InvalidCastException if the object does not answer that IID.
    /// InterfaceIsIUnknown makes calls early-bound through vtable slots laid out in declaration
    /// order. Adding, removing or reordering any member or accessor therefore shifts every later
    /// slot and sends calls to the wrong native method.
    /// </summary>
    [System.Runtime.InteropServices.ComImport]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(((short)(272)))]
    [System.Runtime.InteropServices.GuidAttribute("803E6BF0-B312-11CE-964D-08003601C1AF")]
    [System.Runtime.InteropServices.InterfaceTypeAttribute(ComInterfaceType.InterfaceIsIUnknown)]
    public interface IGMProjSpace {
        
        /// <summary>
        /// ProjAlgorithmStr and ProjAlgorithmVal form the first pair. Because the interface is
        /// IUnknown-based, the DispId values do not select which method a call reaches; the vtable
        /// position does. The DispIds only record dispatch identifiers, which late-bound IDispatch
        /// callers would use, so changing one alone does not redirect any call made through this
        /// interface.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(14)]
        string ProjAlgorithmStr {
            // The getter receives a BSTR from the COM object. The marshaler copies it into a
            // managed string and frees the native BSTR, so the caller has nothing to release.
            // PreserveSig is not set, so a failing HRESULT is thrown as an exception instead of
            // being returned.
            [System.Runtime.InteropServices.DispIdAttribute(14)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
            // The setter passes the string as an In BSTR. The marshaler allocates a BSTR for the
            // call and frees it afterwards, and any change the callee makes to it is not copied
            // back. A null string goes across as a null BSTR pointer, while an empty string goes
            // as an empty BSTR, so the two are distinct inputs to the COM object.
            [System.Runtime.InteropServices.DispIdAttribute(14)]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: System.Runtime.InteropServices.In]
            [param: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            set;
        }
        
        /// <summary>
        /// The typed partner of ProjAlgorithmStr crosses the boundary as the underlying integer of
        /// CSProjectionAlgorithmConstants, with no conversion. Any integer the COM object returns
        /// therefore arrives as an enum value even if no named member matches it. Check with
        /// Enum.IsDefined before switching on it if unnamed values would be a problem.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(15)]
        CSProjectionAlgorithmConstants ProjAlgorithmVal {
            [System.Runtime.InteropServices.DispIdAttribute(15)]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
            [System.Runtime.InteropServices.DispIdAttribute(15)]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: System.Runtime.InteropServices.In]
            set;
        }
        
        /// <summary>
        /// Longitude of origin is exposed here as a string and at DispId 17 as a double. Nothing in
        /// this declaration ties the two together, so what one returns after the other is set
        /// depends entirely on the COM object.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(16)]
        string LonOfOrigStr {
            // These accessors, like those of several other string members, carry a TypeLibFunc
            // flag. The flag only describes the member in type-library terms and changes neither
            // marshaling nor the vtable slot, so the call path matches ProjAlgorithmStr.
            [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(64)))]
            [System.Runtime.InteropServices.DispIdAttribute(16)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
            [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(64)))]
            [System.Runtime.InteropServices.DispIdAttribute(16)]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: System.Runtime.InteropServices.In]
            [param: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            set;
        }
        
        /// <summary>
        /// Doubles are blittable and go through the call unchanged, so NaN, infinity and full
        /// precision come back exactly as the COM object stores them. The setter's In attribute
        /// states direction only and adds no conversion.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(17)]
        double LonOfOrig {
            [System.Runtime.InteropServices.DispIdAttribute(17)]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
            [System.Runtime.InteropServices.DispIdAttribute(17)]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: System.Runtime.InteropServices.In]
            set;
        }
        
        /// <summary>
        /// Latitude of origin repeats the longitude layout at DispIds 18 and 19. It takes the next
        /// four vtable slots in this order: string getter, string setter, double getter, double
        /// setter.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(18)]
        string LatOfOrigStr {
            [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(64)))]
            [System.Runtime.InteropServices.DispIdAttribute(18)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
            [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(64)))]
            [System.Runtime.InteropServices.DispIdAttribute(18)]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: System.Runtime.InteropServices.In]
            [param: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            set;
        }
        
        [System.Runtime.InteropServices.DispIdAttribute(19)]
        double LatOfOrig {
            [System.Runtime.InteropServices.DispIdAttribute(19)]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
            [System.Runtime.InteropServices.DispIdAttribute(19)]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: System.Runtime.InteropServices.In]
            set;
        }
        
        /// <summary>
        /// FalseXStr and FalseX follow at DispIds 20 and 21, with the same flagged string accessors
        /// as the origin pairs.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(20)]
        string FalseXStr {
            [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(64)))]
            [System.Runtime.InteropServices.DispIdAttribute(20)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
            [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(64)))]
            [System.Runtime.InteropServices.DispIdAttribute(20)]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: System.Runtime.InteropServices.In]
            [param: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            set;
        }
        
        /// <summary>
        /// Like the other doubles, FalseX is marshaled by value both ways. A value written here is
        /// not echoed into FalseXStr by anything in this interface.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(21)]
        double FalseX {
            [System.Runtime.InteropServices.DispIdAttribute(21)]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
            [System.Runtime.InteropServices.DispIdAttribute(21)]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: System.Runtime.InteropServices.In]
            set;
        }
        
        /// <summary>
        /// FalseYStr and FalseY, at DispIds 22 and 23, mirror the FalseX pair slot for slot.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(22)]
        string FalseYStr {
            [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(64)))]
            [System.Runtime.InteropServices.DispIdAttribute(22)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
            [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(64)))]
            [System.Runtime.InteropServices.DispIdAttribute(22)]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: System.Runtime.InteropServices.In]
            [param: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            set;
        }
        
        [System.Runtime.InteropServices.DispIdAttribute(23)]
        double FalseY {
            [System.Runtime.InteropServices.DispIdAttribute(23)]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
            [System.Runtime.InteropServices.DispIdAttribute(23)]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: System.Runtime.InteropServices.In]
            set;
        }
        
        /// <summary>
        /// ScaleReductFactStr's accessors carry no TypeLibFunc flag, unlike the coordinate strings
        /// above. Marshaling and slot order are unaffected, so it is called exactly like
        /// ProjAlgorithmStr.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(24)]
        string ScaleReductFactStr {
            [System.Runtime.InteropServices.DispIdAttribute(24)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
            [System.Runtime.InteropServices.DispIdAttribute(24)]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: System.Runtime.InteropServices.In]
            [param: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            set;
        }
        
        /// <summary>
        /// Four typed partners end in Val: this one, ProjAlgorithmVal, ZoneVal and HemisphereVal.
        /// The others drop the suffix. Every pair still follows the even string DispId, odd typed
        /// DispId rule, so a name alone does not identify which half is which.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(25)]
        double ScaleReductFactVal {
            [System.Runtime.InteropServices.DispIdAttribute(25)]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
            [System.Runtime.InteropServices.DispIdAttribute(25)]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: System.Runtime.InteropServices.In]
            set;
        }
        
        /// <summary>
        /// ZoneStr at DispId 26 is an unflagged string pair member, like ScaleReductFactStr, with
        /// the same BSTR ownership rules on get and set.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(26)]
        string ZoneStr {
            [System.Runtime.InteropServices.DispIdAttribute(26)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
            [System.Runtime.InteropServices.DispIdAttribute(26)]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: System.Runtime.InteropServices.In]
            [param: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            set;
        }
        
        /// <summary>
        /// ZoneVal is the only int member. A C# int is a 4-byte signed integer, so the full signed
        /// 32-bit range, negatives included, passes through unchanged in both directions.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(27)]
        int ZoneVal {
            [System.Runtime.InteropServices.DispIdAttribute(27)]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
            [System.Runtime.InteropServices.DispIdAttribute(27)]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: System.Runtime.InteropServices.In]
            set;
        }
        
        /// <summary>
        /// HemisphereStr at DispId 28 is another unflagged string, the text partner of
        /// HemisphereVal below.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(28)]
        string HemisphereStr {
            [System.Runtime.InteropServices.DispIdAttribute(28)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
            [System.Runtime.InteropServices.DispIdAttribute(28)]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: System.Runtime.InteropServices.In]
            [param: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            set;
        }
        
        /// <summary>
        /// HemisphereVal carries the CSGeographicHemisphereSelectionConstants enum. Like
        /// ProjAlgorithmVal, it is passed as the raw underlying integer. An undefined value cast
        /// and set from C# is not rejected by the marshaler and reaches the COM object as-is.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(29)]
        CSGeographicHemisphereSelectionConstants HemisphereVal {
            [System.Runtime.InteropServices.DispIdAttribute(29)]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
            [System.Runtime.InteropServices.DispIdAttribute(29)]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: System.Runtime.InteropServices.In]
            set;
        }
        
        /// <summary>
        /// The two standard-parallel pairs are declared back to back: StandPar1 at DispIds 30 and
        /// 31, then StandPar2 at 32 and 33. Swapping them in source would swap their vtable slots.
        /// A read of StandPar1 would then run the native getter in StandPar2's position and return
        /// that value.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(30)]
        string StandPar1Str {
            [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(64)))]
            [System.Runtime.InteropServices.DispIdAttribute(30)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
            [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(64)))]
            [System.Runtime.InteropServices.DispIdAttribute(30)]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: System.Runtime.InteropServices.In]
            [param: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            set;
        }
        
        /// <summary>
        /// StandPar1 is a double partner. Its getter and setter are the third and fourth of the
        /// four slots this pair occupies.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(31)]
        double StandPar1 {
            [System.Runtime.InteropServices.DispIdAttribute(31)]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
            [System.Runtime.InteropServices.DispIdAttribute(31)]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: System.Runtime.InteropServices.In]
            set;
        }
        
        /// <summary>
        /// StandPar2Str uses the flagged string accessors, like StandPar1Str, and its ownership
        /// rules are the same.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(32)]
        string StandPar2Str {
            [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(64)))]
            [System.Runtime.InteropServices.DispIdAttribute(32)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
            [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(64)))]
            [System.Runtime.InteropServices.DispIdAttribute(32)]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: System.Runtime.InteropServices.In]
            [param: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            set;
        }
        
        [System.Runtime.InteropServices.DispIdAttribute(33)]
        double StandPar2 {
            [System.Runtime.InteropServices.DispIdAttribute(33)]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
            [System.Runtime.InteropServices.DispIdAttribute(33)]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: System.Runtime.InteropServices.In]
            set;
        }
        
        /// <summary>
        /// LatOfTrueScaleStr and LatOfTrueScale continue the pattern at DispIds 34 and 35.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(34)]
        string LatOfTrueScaleStr {
            [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(64)))]
            [System.Runtime.InteropServices.DispIdAttribute(34)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
            [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(64)))]
            [System.Runtime.InteropServices.DispIdAttribute(34)]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: System.Runtime.InteropServices.In]
            [param: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            set;
        }
        
        [System.Runtime.InteropServices.DispIdAttribute(35)]
        double LatOfTrueScale {
            [System.Runtime.InteropServices.DispIdAttribute(35)]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
            [System.Runtime.InteropServices.DispIdAttribute(35)]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: System.Runtime.InteropServices.In]
            set;
        }
        
        /// <summary>
        /// AzimuthAngStr and AzimuthAng occupy DispIds 36 and 37. The double is marshaled as-is, so
        /// no range or unit normalization happens between C# and the COM object.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(36)]
        string AzimuthAngStr {
            [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(64)))]
            [System.Runtime.InteropServices.DispIdAttribute(36)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
            [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(64)))]
            [System.Runtime.InteropServices.DispIdAttribute(36)]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: System.Runtime.InteropServices.In]
            [param: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            set;
        }
        
        [System.Runtime.InteropServices.DispIdAttribute(37)]
        double AzimuthAng {
            [System.Runtime.InteropServices.DispIdAttribute(37)]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
            [System.Runtime.InteropServices.DispIdAttribute(37)]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: System.Runtime.InteropServices.In]
            set;
        }
        
        /// <summary>
        /// ExtendProjRotStr and ExtendProjRot are the last pair, at DispIds 38 and 39.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(38)]
        string ExtendProjRotStr {
            [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(64)))]
            [System.Runtime.InteropServices.DispIdAttribute(38)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
            [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(64)))]
            [System.Runtime.InteropServices.DispIdAttribute(38)]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: System.Runtime.InteropServices.In]
            [param: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            set;
        }
        
        [System.Runtime.InteropServices.DispIdAttribute(39)]
        double ExtendProjRot {
            // Here the TypeLibFunc attribute comes after DispId instead of before it. Attribute
            // order on a member has no effect, so this double behaves like the other doubles
            // despite being the only flagged typed member.
            [System.Runtime.InteropServices.DispIdAttribute(39)]
            [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(64)))]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
            [System.Runtime.InteropServices.DispIdAttribute(39)]
            [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(64)))]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: System.Runtime.InteropServices.In]
            set;
        }
        
        /// <summary>
        /// The last member is read-only and returns another COM interface whose type shares the
        /// property's name, which C# allows. It takes the single slot after ExtendProjRot's setter.
        /// Any new member must therefore go below it to leave every existing slot in place.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(40)]
        ProjAlgorithmStrings ProjAlgorithmStrings {
            // MarshalAs Interface makes the marshaler wrap the returned interface pointer in a
            // runtime-callable wrapper typed as ProjAlgorithmStrings, and a null pointer comes
            // back as null. The wrapper holds a reference on the native object until it is
            // collected or released with Marshal.ReleaseComObject.
            [System.Runtime.InteropServices.DispIdAttribute(40)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
        }
    }
}
