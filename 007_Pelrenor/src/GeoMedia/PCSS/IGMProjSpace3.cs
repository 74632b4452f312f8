/*
 * Declares a COM interface, bound by the order of its slots, through which managed code reads and
 * writes the parameters of a projected coordinate system held by an unmanaged COM object. It
 * extends IGMProjSpace2. Of its 35 properties, 26 form 13 pairs that give the same parameter once
 * as a BSTR-marshaled string and once as a double, int or enumeration. The DispIds run without
 * gaps from 14 to 48. Strings are copied to and from BSTRs, numbers and enumerations pass by
 * value, and the one collection getter returns a wrapped interface pointer. Because the interface
 * is IUnknown-based, the order of the accessors fixes which native slot each one calls, so members
 * must not be reordered or inserted.
 */
namespace Pelrenor.GeoMedia.PCSS
{

    // Summary:
    //     Allows applications to get and set the definition parameters of a projected coordinate
    //     system.
    [global::System.Runtime.InteropServices.ComImportAttribute()]
    [global::System.Runtime.InteropServices.TypeLibTypeAttribute(global::System.Runtime.InteropServices.TypeLibTypeFlags.FHidden | global::System.Runtime.InteropServices.TypeLibTypeFlags.FOleAutomation)]
    [global::System.Runtime.InteropServices.GuidAttribute("C93D1A5F-A5A0-426E-86D0-EFF06857718B")]
    [global::System.Runtime.InteropServices.InterfaceTypeAttribute(global::System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIUnknown)]
    public interface IGMProjSpace3 : Pelrenor.GeoMedia.PCSS.IGMProjSpace2
    {

        #region Properties

        // Summary:
        //     Gets or sets the projection algorithm as a string.
        [global::System.Runtime.InteropServices.DispIdAttribute(14)]
        string ProjAlgorithmStr
        {
            // The interop layer copies the BSTR returned by the COM object into a new managed
            // string and then frees the native BSTR, so the caller holds only the managed copy.
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            get;
            // The managed string is copied into a temporary BSTR that is freed when the call
            // returns. A null string reaches the COM object as a null BSTR. [In] keeps any change
            // the callee makes to the buffer from flowing back.
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: System.Runtime.InteropServices.In()]
            [param: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            set;
        }
        // Summary:
        //     Gets or sets the projection algorithm value.
        [global::System.Runtime.InteropServices.DispIdAttribute(15)]
        Pelrenor.GeoMedia.PCSS.CSProjectionAlgorithmConstants ProjAlgorithmVal
        {
            // The enumeration crosses the boundary as its underlying integer. C# does not
            // range-check enums, so a number outside the declared constants comes back unchanged
            // as an enum value.
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
            // Nothing on the managed side limits the assigned value to the declared constants. For
            // example, (CSProjectionAlgorithmConstants)12345 reaches the COM object as the integer
            // 12345.
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: System.Runtime.InteropServices.In()]
            set;
        }
        // Summary:
        //     Gets or sets the longitude of origin as a string.
        [global::System.Runtime.InteropServices.DispIdAttribute(16)]
        string LonOfOrigStr
        {
            // FHidden only hides this accessor from type library browsers and member listings.
            // Managed code can still call it through this interface like any other member.
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.TypeLibFunc(System.Runtime.InteropServices.TypeLibFuncFlags.FHidden)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            get;
            // Like its getter, this setter is hidden. Its string is marshaled as a temporary BSTR
            // that lives only for the duration of the call.
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.TypeLibFunc(System.Runtime.InteropServices.TypeLibFuncFlags.FHidden)]
            [param: System.Runtime.InteropServices.In()]
            [param: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            set;
        }
        // Summary:
        //     Gets or sets the longitude of origin.
        [global::System.Runtime.InteropServices.DispIdAttribute(17)]
        double LonOfOrig
        {
            // A double is blittable, so the getter hands back the eight-byte value from the COM
            // object with no conversion or rounding by the marshaler.
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
            // The value is copied in unchanged. For a double passed by value, [In] only restates
            // the one-way copy.
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: System.Runtime.InteropServices.In()]
            set;
        }
        // Summary:
        //     Gets or sets the latitude of origin as a string.
        [global::System.Runtime.InteropServices.DispIdAttribute(18)]
        string LatOfOrigStr
        {
            // In each pair the string form takes the even DispId and the numeric form the next odd
            // one: LatOfOrigStr is 18 and LatOfOrig is 19, just as LonOfOrigStr is 16 and
            // LonOfOrig is 17.
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.TypeLibFunc(System.Runtime.InteropServices.TypeLibFuncFlags.FHidden)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            get;
            // Hidden like the other origin string accessors, so it is absent from member listings
            // but still callable.
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.TypeLibFunc(System.Runtime.InteropServices.TypeLibFuncFlags.FHidden)]
            [param: System.Runtime.InteropServices.In()]
            [param: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            set;
        }
        // Summary:
        //     Gets or sets the latitude of origin.
        [global::System.Runtime.InteropServices.DispIdAttribute(19)]
        double LatOfOrig
        {
            // In an IUnknown-based interface the order of the accessors sets the order of the
            // native slots. This getter and the setter below therefore take two consecutive slots,
            // and swapping them would call the wrong native method.
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
            // The double is passed by value, and no range check happens before the call reaches
            // the COM object.
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: System.Runtime.InteropServices.In()]
            set;
        }
        // Summary:
        //     Gets or sets the false X value as a string.
        [global::System.Runtime.InteropServices.DispIdAttribute(20)]
        string FalseXStr
        {
            // FalseXStr follows the even/odd DispId pattern: 20 for the string form and 21 for the
            // double.
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.TypeLibFunc(System.Runtime.InteropServices.TypeLibFuncFlags.FHidden)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            get;
            // A null or empty string is marshaled without complaint, and the COM object decides
            // whether to accept it. No PreserveSig is applied, so a failing HRESULT from the
            // object surfaces as a managed exception.
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.TypeLibFunc(System.Runtime.InteropServices.TypeLibFuncFlags.FHidden)]
            [param: System.Runtime.InteropServices.In()]
            [param: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            set;
        }
        // Summary:
        //     Gets or sets the false X value.
        [global::System.Runtime.InteropServices.DispIdAttribute(21)]
        double FalseX
        {
            // Without PreserveSig, the runtime turns a failing HRESULT from this getter into an
            // exception rather than returning a value.
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
            // The double passes straight through. The marshaler does not filter NaN or infinities.
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: System.Runtime.InteropServices.In()]
            set;
        }
        // Summary:
        //     Gets or sets the false Y value as a string.
        [global::System.Runtime.InteropServices.DispIdAttribute(22)]
        string FalseYStr
        {
            // Hidden getter for the false Y text. Its returned BSTR is converted and released the
            // same way as in the other string getters.
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.TypeLibFunc(System.Runtime.InteropServices.TypeLibFuncFlags.FHidden)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            get;
            // The temporary BSTR built from the managed string is released when the call returns.
            // The COM object never sees the managed string itself.
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.TypeLibFunc(System.Runtime.InteropServices.TypeLibFuncFlags.FHidden)]
            [param: System.Runtime.InteropServices.In()]
            [param: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            set;
        }
        // Summary:
        //     Gets or sets the false Y value.
        [global::System.Runtime.InteropServices.DispIdAttribute(23)]
        double FalseY
        {
            // Numeric getter at DispId 23, paired with FalseYStr at 22.
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
            // Like the other double setters, it carries only [In] and involves no marshaling
            // conversion.
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: System.Runtime.InteropServices.In()]
            set;
        }
        // Summary:
        //     Gets or sets the scale reduction factor as a string.
        [global::System.Runtime.InteropServices.DispIdAttribute(24)]
        string ScaleReductFactStr
        {
            // Unlike the origin and false-offset strings, these accessors carry no FHidden flag.
            // The four pairs whose numeric form ends in Val (ProjAlgorithm, ScaleReductFact, Zone,
            // Hemisphere) are exactly the four whose string accessors stay visible.
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            get;
            // Visible setter. Its BSTR marshaling matches the other string setters: the BSTR is a
            // temporary copy freed after the call.
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: System.Runtime.InteropServices.In()]
            [param: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            set;
        }
        // Summary:
        //     Gets or sets the scale reduction factor value.
        [global::System.Runtime.InteropServices.DispIdAttribute(25)]
        double ScaleReductFactVal
        {
            // Getter for the numeric factor at DispId 25, returned as a raw double with no
            // conversion.
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
            // Zero, negative numbers and other unusual values pass through unchecked on this side.
            // Any rejection comes from the COM object as an HRESULT turned into an exception.
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: System.Runtime.InteropServices.In()]
            set;
        }
        // Summary:
        //     Gets or sets the zone as a string.
        [global::System.Runtime.InteropServices.DispIdAttribute(26)]
        string ZoneStr
        {
            // Visible, like the other three string accessors whose numeric partner ends in Val.
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            get;
            // The COM object receives a BSTR copy of the text. Nothing on the managed side parses
            // or validates it.
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: System.Runtime.InteropServices.In()]
            [param: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            set;
        }
        // Summary:
        //     Gets or sets the zone value.
        [global::System.Runtime.InteropServices.DispIdAttribute(27)]
        int ZoneVal
        {
            // The zone number crosses as a 32-bit signed integer, so the range is that of int.
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
            // Setter at DispId 27. Zero and negative numbers are not rejected before the call.
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: System.Runtime.InteropServices.In()]
            set;
        }
        // Summary:
        //     Gets or sets the hemisphere as a string.
        [global::System.Runtime.InteropServices.DispIdAttribute(28)]
        string HemisphereStr
        {
            // Visible hemisphere text getter at DispId 28. The returned BSTR is released after
            // being copied into a managed string.
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            get;
            // Nothing on the managed side parses or checks the text before it is handed over as a
            // BSTR.
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: System.Runtime.InteropServices.In()]
            [param: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            set;
        }
        // Summary:
        //     Gets or sets the hemisphere value.
        [global::System.Runtime.InteropServices.DispIdAttribute(29)]
        Pelrenor.GeoMedia.PCSS.CSGeographicHemisphereSelectionConstants HemisphereVal
        {
            // The hemisphere enumeration travels as its underlying integer, as ProjAlgorithmVal
            // and AzimuthDefinitionMode do.
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
            // An undefined enum value cast from an integer is passed through unchecked.
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: System.Runtime.InteropServices.In()]
            set;
        }
        // Summary:
        //     Gets or sets the first standard parallel as a string.
        [global::System.Runtime.InteropServices.DispIdAttribute(30)]
        string StandPar1Str
        {
            // Hidden getter for the first standard parallel text at DispId 30. It is marshaled
            // like the other string getters.
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.TypeLibFunc(System.Runtime.InteropServices.TypeLibFuncFlags.FHidden)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            get;
            // Hidden setter. The BSTR copy lives only for the duration of the call.
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.TypeLibFunc(System.Runtime.InteropServices.TypeLibFuncFlags.FHidden)]
            [param: System.Runtime.InteropServices.In()]
            [param: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            set;
        }
        // Summary:
        //     Gets or sets the first standard parallel.
        [global::System.Runtime.InteropServices.DispIdAttribute(31)]
        double StandPar1
        {
            // Numeric first standard parallel at DispId 31. The double comes back without
            // conversion.
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
            // Nothing in this interface enforces any relation between the first and second
            // parallels. Each value is sent on its own.
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: System.Runtime.InteropServices.In()]
            set;
        }
        // Summary:
        //     Gets or sets the second standard parallel as a string.
        [global::System.Runtime.InteropServices.DispIdAttribute(32)]
        string StandPar2Str
        {
            // Hidden getter at DispId 32 for the second parallel's text.
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.TypeLibFunc(System.Runtime.InteropServices.TypeLibFuncFlags.FHidden)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            get;
            // Hidden setter for the second parallel's text. A failing HRESULT surfaces as an
            // exception.
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.TypeLibFunc(System.Runtime.InteropServices.TypeLibFuncFlags.FHidden)]
            [param: System.Runtime.InteropServices.In()]
            [param: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            set;
        }
        // Summary:
        //     Gets or sets the second standard parallel.
        [global::System.Runtime.InteropServices.DispIdAttribute(33)]
        double StandPar2
        {
            // Numeric second parallel getter at DispId 33.
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
            // Because the value is passed by value, later changes to the caller's variable do not
            // reach the COM object.
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: System.Runtime.InteropServices.In()]
            set;
        }
        // Summary:
        //     Gets or sets the latitude of true scale as a string.
        [global::System.Runtime.InteropServices.DispIdAttribute(34)]
        string LatOfTrueScaleStr
        {
            // Hidden getter at DispId 34 for the latitude of true scale text.
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.TypeLibFunc(System.Runtime.InteropServices.TypeLibFuncFlags.FHidden)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            get;
            // Hidden setter. The string is copied into a temporary BSTR.
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.TypeLibFunc(System.Runtime.InteropServices.TypeLibFuncFlags.FHidden)]
            [param: System.Runtime.InteropServices.In()]
            [param: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            set;
        }
        // Summary:
        //     Gets or sets the latitude of true scale.
        [global::System.Runtime.InteropServices.DispIdAttribute(35)]
        double LatOfTrueScale
        {
            // Numeric getter at DispId 35, returned with no conversion.
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
            // The double setter passes the value straight through with [In].
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: System.Runtime.InteropServices.In()]
            set;
        }
        // Summary:
        //     Gets or sets the azimuth angle as a string.
        [global::System.Runtime.InteropServices.DispIdAttribute(36)]
        string AzimuthAngStr
        {
            // Hidden azimuth text getter at DispId 36.
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.TypeLibFunc(System.Runtime.InteropServices.TypeLibFuncFlags.FHidden)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            get;
            // Hidden azimuth text setter. Null becomes a null BSTR.
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.TypeLibFunc(System.Runtime.InteropServices.TypeLibFuncFlags.FHidden)]
            [param: System.Runtime.InteropServices.In()]
            [param: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            set;
        }
        // Summary:
        //     Gets or sets the azimuth angle.
        [global::System.Runtime.InteropServices.DispIdAttribute(37)]
        double AzimuthAng
        {
            // Numeric azimuth getter at DispId 37, returned as a raw double.
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
            // The setter sends the double by value. The marshaler applies no range check.
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: System.Runtime.InteropServices.In()]
            set;
        }
        // Summary:
        //     Gets or sets the extended projection rotation as a string.
        [global::System.Runtime.InteropServices.DispIdAttribute(38)]
        string ExtendProjRotStr
        {
            // Hidden getter at DispId 38, the last string accessor in the interface.
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.TypeLibFunc(System.Runtime.InteropServices.TypeLibFuncFlags.FHidden)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            get;
            // Hidden setter, and the last member with BSTR marshaling.
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.TypeLibFunc(System.Runtime.InteropServices.TypeLibFuncFlags.FHidden)]
            [param: System.Runtime.InteropServices.In()]
            [param: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            set;
        }
        // Summary:
        //     Gets or sets the extended projection rotation.
        [global::System.Runtime.InteropServices.DispIdAttribute(39)]
        double ExtendProjRot
        {
            // ExtendProjRot is the only numeric property with hidden accessors. All other double,
            // int and enum accessors here stay visible.
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.TypeLibFunc(System.Runtime.InteropServices.TypeLibFuncFlags.FHidden)]
            get;
            // Being hidden has no effect on calls made through this interface, and the value still
            // passes by value.
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.TypeLibFunc(System.Runtime.InteropServices.TypeLibFuncFlags.FHidden)]
            [param: System.Runtime.InteropServices.In()]
            set;
        }
        // Summary:
        //     Gets the collection of projection algorithm strings.
        [global::System.Runtime.InteropServices.DispIdAttribute(40)]
        Pelrenor.GeoMedia.PCSS.ProjAlgorithmStrings ProjAlgorithmStrings
        {
            // The only read-only property. The runtime wraps the returned interface pointer in a
            // runtime callable wrapper typed as ProjAlgorithmStrings, and a null pointer comes
            // back as null. With no setter, the collection cannot be replaced through this
            // interface.
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
            get;
        }
        // Summary:
        //     Gets or sets the azimuth definition mode.
        [global::System.Runtime.InteropServices.DispIdAttribute(41)]
        Pelrenor.GeoMedia.PCSS.CSAzimuthDefinitionModeConstants AzimuthDefinitionMode
        {
            // From DispId 41 onward the members no longer come in string and value pairs. This
            // getter returns the mode enumeration as its underlying integer.
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
            // Like the other enum setters, it accepts any cast integer without checking it against
            // the declared constants.
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: System.Runtime.InteropServices.In()]
            set;
        }
        // Summary:
        //     Gets or sets the latitude of point 1.
        [global::System.Runtime.InteropServices.DispIdAttribute(42)]
        double LatPoint1
        {
            // First of four plain doubles at DispIds 42 to 45, covering latitude and longitude of
            // two points, none with a string form.
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
            // Setter for the first point's latitude, passed by value.
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: System.Runtime.InteropServices.In()]
            set;
        }
        // Summary:
        //     Gets or sets the latitude of point 2.
        [global::System.Runtime.InteropServices.DispIdAttribute(43)]
        double LatPoint2
        {
            // Getter at DispId 43, returned without conversion.
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
            // Setter for the second point's latitude. There is no range check on the managed side.
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: System.Runtime.InteropServices.In()]
            set;
        }
        // Summary:
        //     Gets or sets the longitude of point 1.
        [global::System.Runtime.InteropServices.DispIdAttribute(44)]
        double LonPoint1
        {
            // Getter at DispId 44 for the first point's longitude.
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
            // Setter for the first point's longitude, passed by value with [In].
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: System.Runtime.InteropServices.In()]
            set;
        }
        // Summary:
        //     Gets or sets the longitude of point 2.
        [global::System.Runtime.InteropServices.DispIdAttribute(45)]
        double LonPoint2
        {
            // Getter at DispId 45, the last of the four point coordinates.
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
            // Setter for the second point's longitude. A failing HRESULT becomes an exception.
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: System.Runtime.InteropServices.In()]
            set;
        }
        // Summary:
        //     Gets or sets the projected coordinate system geometry height origin value.
        [global::System.Runtime.InteropServices.DispIdAttribute(46)]
        double GeomHeightOrigin
        {
            // The three geometry height doubles take DispIds 46 to 48 and close the interface.
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
            // Setter for the origin height, passed by value.
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: System.Runtime.InteropServices.In()]
            set;
        }
        // Summary:
        //     Gets or sets the projected coordinate system geometry height point 1 value.
        [global::System.Runtime.InteropServices.DispIdAttribute(47)]
        double GeomHeightPoint1
        {
            // Getter at DispId 47, returned as a raw double.
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
            // Setter for the first point's height. The marshaler filters nothing.
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: System.Runtime.InteropServices.In()]
            set;
        }
        // Summary:
        //     Gets or sets the projected coordinate system geometry height point 2 value.
        [global::System.Runtime.InteropServices.DispIdAttribute(48)]
        double GeomHeightPoint2
        {
            // Getter at DispId 48, the last slot declared in this interface.
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
            // Setter for the second point's height, the final accessor in declaration order.
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: System.Runtime.InteropServices.In()]
            set;
        }
        #endregion

    }
}
