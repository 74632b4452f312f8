/*
 * Declares the managed definitions that let .NET code call native COM objects: indexed object
 * collections, displayed-object sets, geometry objects, handle styles, symbol-file lookups and
 * legend-entry controls and events. No member has a managed body. Each one is either an interface
 * member or an extern method that the runtime forwards, through a runtime callable wrapper, to the
 * COM object behind it. The attributes set the GUID binding, dispatch ids and parameter
 * marshaling, so GUIDs, ids, parameter types and member order must stay exactly as the native side
 * defines them. IGMChangeCallback is the Listener type of IGMLegendEntryDefinitionControl,
 * GeometryObject hands out the PDBPipe GRecordset type, and the delegates at the end repeat the
 * IGMLegendEntryEvents signatures one for one.
 */
namespace Pelrenor.GeoMedia.PView {
    /// <summary>
    /// Collection reached by index, with add, delete, clear, a membership test, enumeration and a
    /// read-write integer MaxNumOfObjects. DefaultMember("Item") makes Item the default member for
    /// languages that honor it. C# still needs an explicit Item(...) call because no indexer is
    /// declared. Every member here carries MethodImplOptions.PreserveSig, unlike the
    /// DGMSymbolFileProperties members below, so keep that flag on any member added to this
    /// interface.
    /// </summary>
    [System.Runtime.InteropServices.ComImport()]
    [System.Runtime.InteropServices.TypeLibTypeAttribute((System.Int16)(4240))]
    [System.Runtime.InteropServices.InterfaceTypeAttribute((System.Int16)(2))]
    [System.Runtime.InteropServices.GuidAttribute("228F0585-9EC6-11CF-9E47-08003601E012")]
    [System.Reflection.DefaultMemberAttribute("Item")]
    public interface DGMLocatedObjectsCollection {
        
        /// <summary>
        /// The index is marshaled as a VARIANT (UnmanagedType.Struct), so any boxed value converts
        /// on the way in; which index forms are accepted is decided by the native object. The
        /// result returns as an IDispatch pointer wrapped in object, so callers must cast it to a
        /// known interface or call it late-bound.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(0)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.IDispatch)]
        object Item([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object index);
        
        /// <summary>
        /// Count has a getter only, so the size can be read but not assigned; the property and its
        /// accessor must both keep dispatch id 1 for the call to bind.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1)]
        int Count {
            [System.Runtime.InteropServices.DispIdAttribute(1)]
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
            get;
        }
        
        /// <summary>
        /// The added object is passed as IDispatch, so the marshaler hands the native side a
        /// dispatch pointer for whatever object the caller supplies; duplicates, nulls and limits
        /// are handled natively, not here.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(2)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        void Add([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.IDispatch)] object pObject);
        
        /// <summary>
        /// Delete mirrors Add with the same IDispatch marshaling. The equivalent member on
        /// DisplayedObjectsClass is named Remove, so code that switches between the two collection
        /// types must change the call name as well.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(3)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        void Delete([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.IDispatch)] object pObject);
        
        /// <summary>
        /// Clear takes no arguments and returns nothing. Count is the member here that exposes the
        /// size afterwards.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(4)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        void Clear();
        
        /// <summary>
        /// IsMember returns its answer directly as bool, whereas DisplayedObjectsClass.IsMember
        /// reports it through an out parameter; a bool crossing COM interop is carried as a
        /// VARIANT_BOOL by default.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(5)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        bool IsMember([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.IDispatch)] object pObject);
        
        /// <summary>
        /// Dispatch id -4 is the standard COM id for a collection's enumerator.
        /// EnumeratorToEnumVariantMarshaler turns the native IEnumVARIANT into a managed
        /// IEnumerator, so a foreach over this interface works through this public GetEnumerator,
        /// with each element typed as object.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(-4)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute((System.Int16)(64))]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalTypeRef=typeof(System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler))]
        System.Collections.IEnumerator GetEnumerator();
        
        /// <summary>
        /// MaxNumOfObjects is the only read-write property in this interface, and both accessors
        /// repeat dispatch id 6. Nothing on the managed side checks the value, so any int,
        /// including zero or a negative number, reaches the native object as given.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(6)]
        int MaxNumOfObjects {
            // The getter returns the current setting from the native object each time; nothing is
            // cached on the managed side.
            [System.Runtime.InteropServices.DispIdAttribute(6)]
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
            get;
            // The setter's value is marked In, so it travels to the native side only and nothing
            // is copied back.
            [System.Runtime.InteropServices.DispIdAttribute(6)]
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
            [param: System.Runtime.InteropServices.InAttribute()]
            set;
        }
    }
    
    /// <summary>
    /// Looks up data by symbol name through two methods that each take the name as a BSTR. No
    /// InterfaceType attribute is given, so the runtime's default dual layout applies, and the
    /// order of the two methods fixes their vtable slots. Neither method carries PreserveSig, so a
    /// failing call surfaces as a COMException rather than as a returned status.
    /// </summary>
    [System.Runtime.InteropServices.ComImport()]
    [System.Runtime.InteropServices.TypeLibTypeAttribute((System.Int16)(4304))]
    [System.Runtime.InteropServices.GuidAttribute("0971349E-9D72-11D5-9283-0000E22B9EF0")]
    public interface DGMSymbolFileProperties {
        
        /// <summary>
        /// Both the name and the returned description cross as BSTRs. A null name is passed as a
        /// null BSTR, and what the native side does with it is not decided here.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(7)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        string GetSymbolDescription([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string bstrSymbolName);
        
        /// <summary>
        /// The result arrives as a VARIANT converted to object, so its managed type depends on what
        /// the native side returns (an array variant becomes System.Array, an object reference
        /// becomes a wrapper). Callers should test the type before casting.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(8)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        object GetSymbolParameters([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string bstrSymbolName);
    }
    
    /// <summary>
    /// Numbering starts at 1 and no member has the value 0, so default(DisplayModeConstants) or an
    /// unset field holds 0 and matches none of the names. C# also lets any int be cast to this
    /// enum, and such values pass to native code unchecked.
    /// </summary>
    public enum DisplayModeConstants {
        
        gmlDisplayModeOn = 1,
        
        gmlDisplayModeOff = 2,
        
        /// <summary>
        /// ByScale is the third named value; any value outside 1 to 3 reaches native code as a bare
        /// number.
        /// </summary>
        gmlDisplayModeByScale = 3,
    }
    
    /// <summary>
    /// Holds scale bounds as constants in an abstract class, so the type cannot be instantiated and
    /// the values are read by class name. Because they are const, each caller's compiled code holds
    /// its own copy of 1 and 1000000000, so changing them means rebuilding every assembly that
    /// reads them. Nothing here clamps a scale; range checks against these bounds are left to
    /// callers.
    /// </summary>
    public abstract class DisplayScaleConstants {
        
        /// <summary>
        /// The lower bound is 1, so a scale of zero or a negative scale falls below the minimum in
        /// any caller's comparison.
        /// </summary>
        [System.Runtime.InteropServices.TypeLibVarAttribute((System.Int16)(64))]
        public const double gmlMinimumDisplayScale = 1;
        
        /// <summary>
        /// 1000000000 is exactly representable as a double, so equality and ordering comparisons
        /// against this bound are exact.
        /// </summary>
        [System.Runtime.InteropServices.TypeLibVarAttribute((System.Int16)(64))]
        public const double gmlMaximumDisplayScale = 1000000000;
    }
    
    /// <summary>
    /// ComImport with this Guid makes new DisplayedObjectsClass() create the native object through
    /// CoCreateInstance, so construction fails unless that class is registered.
    /// ClassInterfaceType.None means no class interface is generated, so members are reached only
    /// through the implemented interfaces or these extern methods. Each extern method is supplied
    /// by the runtime and forwards to the COM object. Implementing IEnumerable lets foreach use
    /// GetEnumerator below.
    /// </summary>
    [System.Runtime.InteropServices.ComImport()]
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    [System.Runtime.InteropServices.GuidAttribute("3AA0B340-C86F-11CF-AF3A-08003601DC84")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute((System.Int16)(18))]
    public class DisplayedObjectsClass : _DGMDisplayedObjects, DisplayedObjects, System.Collections.IEnumerable {
        
        /// <summary>
        /// The color travels as a plain int, and how it is read is decided natively; nothing here
        /// validates it.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        public virtual extern void SetDisplayColor([System.Runtime.InteropServices.InAttribute()] int displayColor);
        
        /// <summary>
        /// Item takes a VARIANT index and returns an IDispatch, like
        /// DGMLocatedObjectsCollection.Item, but it carries dispatch id 2 here. The ids then jump
        /// from 2 to 4, and each member binds by its listed id, so do not renumber them to close
        /// the gap.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(2)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.IDispatch)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        public virtual extern object Item([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object index);
        
        /// <summary>
        /// Add passes the object as IDispatch. What happens to duplicates or null is up to the
        /// native collection.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(4)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        public virtual extern void Add([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.IDispatch)] object pGMObject);
        
        /// <summary>
        /// Remove is the counterpart of Add with the same marshaling, at dispatch id 5.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(5)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        public virtual extern void Remove([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.IDispatch)] object pGMObject);
        
        /// <summary>
        /// Clear takes no arguments and returns nothing, at dispatch id 6.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(6)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        public virtual extern void Clear();
        
        /// <summary>
        /// IsMember returns void and reports through an out bool, so callers write IsMember(obj,
        /// out bool member). The flag is meaningful only when the call returns without throwing.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(7)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        public virtual extern void IsMember([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.IDispatch)] object pGMObject, out bool pMember);
        
        /// <summary>
        /// GetRange fills six out doubles in the order x1, y1, z1, x2, y2, z2. Callers need no
        /// initial values, but since all six are double, passing variables in the wrong order
        /// compiles and silently swaps coordinates.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(8)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        public virtual extern void GetRange(out double x1, out double y1, out double z1, out double x2, out double y2, out double z2);
        
        /// <summary>
        /// This method satisfies IEnumerable for the class. Dispatch id -4 and the IEnumVARIANT
        /// custom marshaler make foreach step through the native elements as objects.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(-4)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute((System.Int16)(1))]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalTypeRef=typeof(System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler))]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        public virtual extern System.Collections.IEnumerator GetEnumerator();
    }

    /// <summary>
    /// Geometry object interface that extends _DGMObject and adds equality, a locate point and a
    /// link to a database record held as recordset, bookmark and geometry field name. No
    /// InterfaceType attribute is given, so the default dual layout applies and the member order
    /// fixes the vtable slots. Inserting or reordering members would shift calls into the wrong
    /// native methods.
    /// </summary>
    [System.Runtime.InteropServices.ComImport()]
    [System.Runtime.InteropServices.TypeLibTypeAttribute((System.Int16)(4288))]
    [System.Runtime.InteropServices.GuidAttribute("63CB74B2-B0F7-11CF-99A2-08003601E42C")]
    public interface GeometryObject : _DGMObject {
        
        /// <summary>
        /// IsEqual takes the other object as IDispatch; what counts as equal is decided by the
        /// native object.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743808)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        bool IsEqual([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.IDispatch)] object Object);
        
        /// <summary>
        /// Recordset has a getter only and returns an interface pointer typed as
        /// Pelrenor.GeoMedia.PDBPipe.GRecordset, so code using it must also reference that
        /// namespace's interop types.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610809344)]
        Pelrenor.GeoMedia.PDBPipe.GRecordset Recordset {
            // The return is marshaled as UnmanagedType.Interface, so the caller gets a wrapper
            // over the native recordset, not a copy of its rows.
            [System.Runtime.InteropServices.DispIdAttribute(1610809344)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
            get;
        }
        
        /// <summary>
        /// Bookmark is read-only and arrives as a System.Array from a SAFEARRAY. Its element type
        /// and length are set by the native side, so inspect them before indexing.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610809345)]
        System.Array Bookmark {
            [System.Runtime.InteropServices.DispIdAttribute(1610809345)]
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
            get;
        }
        
        /// <summary>
        /// GeometryFieldName has a getter only and comes back as a BSTR converted to a string.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610809346)]
        string GeometryFieldName {
            [System.Runtime.InteropServices.DispIdAttribute(1610809346)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
            get;
        }
        
        /// <summary>
        /// SetLocatePoint takes three doubles by value, and GetLocatePoint returns three through
        /// out parameters in the same x, y, z order. Both use the same coordinate order, so
        /// argument order must match exactly on each side.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610809347)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        void SetLocatePoint([System.Runtime.InteropServices.InAttribute()] double x, [System.Runtime.InteropServices.InAttribute()] double y, [System.Runtime.InteropServices.InAttribute()] double z);
        
        /// <summary>
        /// All three outputs are out parameters, so callers pass uninitialized variables.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610809348)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        void GetLocatePoint(out double x, out double y, out double z);
        
        /// <summary>
        /// Of the members here, this is the only one that accepts the recordset, bookmark and field
        /// name that the three read-only properties expose. Bookmark is declared ref but marked In,
        /// so the caller must pass an assignable Array variable and the marshaler sends it toward
        /// the native side only.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610809349)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute((System.Int16)(1))]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        void _SetDatabaseInformation([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] Pelrenor.GeoMedia.PDBPipe.GRecordset pGRecordset, [System.Runtime.InteropServices.InAttribute()] ref System.Array Bookmark, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string GeometryFieldName);
        
        /// <summary>
        /// Returns the recordset, bookmark and geometry field name together in a single call
        /// through three out parameters, instead of three separate property reads.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610809350)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute((System.Int16)(1))]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        void _GetDatabaseInformation([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] out Pelrenor.GeoMedia.PDBPipe.GRecordset ppGRecordset, out System.Array Bookmark, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] out string pGeometryFieldName);
        
        /// <summary>
        /// Type has a getter only and returns a BSTR converted to a string; what the string
        /// contains is set by the native object.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610809351)]
        string Type {
            [System.Runtime.InteropServices.DispIdAttribute(1610809351)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
            get;
        }
    }
    
    /// <summary>
    /// Creatable wrapper for a handle style. As with DisplayedObjectsClass, new HandleStyleClass()
    /// goes through CoCreateInstance on this Guid and needs the class registered. Copy is the only
    /// member declared directly on the class.
    /// </summary>
    [System.Runtime.InteropServices.ComImport()]
    [System.Runtime.InteropServices.TypeLibTypeAttribute((System.Int16)(18))]
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    [System.Runtime.InteropServices.GuidAttribute("3FD99C48-1D62-11D0-99B7-08003601E42C")]
    public class HandleStyleClass : _DGMHandleStyle, HandleStyle {
        
        /// <summary>
        /// pNewStyle is ref and marked both In and Out, so the marshaler sends the caller's current
        /// value and copies back whatever the native side leaves in it. Pass a variable whose
        /// content may be replaced.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743809)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        public virtual extern void Copy([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.IDispatch)] ref object pNewStyle);
    }
    
    /// <summary>
    /// Dual callback interface with one argument-less method. Because it is an ordinary ComImport
    /// interface, a managed class can implement it and be assigned to
    /// IGMLegendEntryDefinitionControl.Listener.
    /// </summary>
    [System.Runtime.InteropServices.ComImport()]
    [System.Runtime.InteropServices.GuidAttribute("09713485-9D72-11D5-9283-0000E22B9EF0")]
    [System.Runtime.InteropServices.InterfaceTypeAttribute(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsDual)]
    [System.Runtime.InteropServices.TypeLibTypeAttribute((System.Int16)(144))]
    public interface IGMChangeCallback {
        
        /// <summary>
        /// Change carries no data, so a receiver must query the object it watches to learn what
        /// changed.
        /// </summary>
        [System.Runtime.InteropServices.TypeLibFuncAttribute((System.Int16)(64))]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        void Change();
    }
    
    /// <summary>
    /// Dual interface whose only member initializes an entries object from a parent and a type
    /// code.
    /// </summary>
    [System.Runtime.InteropServices.ComImport()]
    [System.Runtime.InteropServices.InterfaceTypeAttribute(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsDual)]
    [System.Runtime.InteropServices.GuidAttribute("B304C34E-08AF-4B4E-8D32-B212E0361F62")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute((System.Int16)(144))]
    public interface IGMLegendEntries {
        
        /// <summary>
        /// The parent passes as IDispatch and shType is a 16-bit short, so an int literal or
        /// variable needs an explicit cast. shType carries no In attribute, unlike the parent
        /// parameter.
        /// </summary>
        [System.Runtime.InteropServices.TypeLibFuncAttribute((System.Int16)(64))]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        void Initialize([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.IDispatch)] object pdispParent, short shType);
    }
    
    /// <summary>
    /// Dual control for editing a legend entry. It holds a change listener, the entry, color
    /// schemes and a style folder, and offers apply, validate and preference store and restore. The
    /// default dual layout makes member order the vtable order, so properties and methods must not
    /// be reordered.
    /// </summary>
    [System.Runtime.InteropServices.ComImport()]
    [System.Runtime.InteropServices.TypeLibTypeAttribute((System.Int16)(4304))]
    [System.Runtime.InteropServices.GuidAttribute("9DE29BAF-F688-402A-BFCE-300EBE417E97")]
    public interface IGMLegendEntryDefinitionControl {
        
        /// <summary>
        /// Listener takes and returns an IGMChangeCallback as a COM interface pointer, so any
        /// implementation of that interface, managed or native, can be assigned.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1)]
        IGMChangeCallback Listener {
            // The getter returns the listener currently set on the native control as an interface
            // wrapper.
            [System.Runtime.InteropServices.DispIdAttribute(1)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
            get;
            // The setter's value is marked In and marshaled as an interface pointer; what the
            // control does with a null listener is decided natively.
            [System.Runtime.InteropServices.DispIdAttribute(1)]
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
            [param: System.Runtime.InteropServices.In()]
            [param: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
            set;
        }
        
        /// <summary>
        /// LegendEntry is read-write and crosses as a COM interface pointer in both directions.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(2)]
        LegendEntry LegendEntry {
            // The getter wraps whatever entry the native control currently holds.
            [System.Runtime.InteropServices.DispIdAttribute(2)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
            get;
            // The setter hands the native control the caller's entry as an interface pointer,
            // marked In only.
            [System.Runtime.InteropServices.DispIdAttribute(2)]
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
            [param: System.Runtime.InteropServices.In()]
            [param: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
            set;
        }

        /// <summary>
        /// Apply takes no arguments and returns nothing; any failure surfaces as an exception
        /// because the member has no PreserveSig.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(3)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        void Apply();

        /// <summary>
        /// RestoreDefaults and StoreDefaults take identical parameters: a root preference string as
        /// BSTR and a preference set as IDispatch. A caller can therefore pass the same pair to
        /// each.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(4)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        void RestoreDefaults([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string bstrRootPreference, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.IDispatch)] object objPreferenceSet);

        /// <summary>
        /// StoreDefaults has the same signature as RestoreDefaults and sits directly after it in
        /// the vtable order, at dispatch id 5.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(5)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        void StoreDefaults([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string bstrRootPreference, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.IDispatch)] object objPreferenceSet);

        /// <summary>
        /// ColorSchemes is read-write and typed only as object. It crosses as IDispatch, so its
        /// members are reached by cast or late binding.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(6)]
        object ColorSchemes {
            // The getter returns an IDispatch wrapper typed as object.
            [System.Runtime.InteropServices.DispIdAttribute(6)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.IDispatch)]
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
            get;
            // The setter's value is marshaled as IDispatch and marked In.
            [System.Runtime.InteropServices.DispIdAttribute(6)]
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
            [param: System.Runtime.InteropServices.In()]
            [param: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.IDispatch)]
            set;
        }
        
        /// <summary>
        /// StyleFolder is read-write and, like ColorSchemes, is typed only as object and marshaled
        /// as IDispatch.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(7)]
        object StyleFolder {
            // The getter returns the folder as an IDispatch wrapper typed as object.
            [System.Runtime.InteropServices.DispIdAttribute(7)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.IDispatch)]
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
            get;
            // The setter passes the caller's object as IDispatch, toward the native side only.
            [System.Runtime.InteropServices.DispIdAttribute(7)]
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
            [param: System.Runtime.InteropServices.In()]
            [param: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.IDispatch)]
            set;
        }
        
        /// <summary>
        /// Validate returns a bool, which crosses as a VARIANT_BOOL by default; a failing call
        /// throws rather than returning false.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(8)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        bool Validate();
    }
    
    /// <summary>
    /// Event interface for legend entries with a Before and an After method for each of append,
    /// remove, move and change. Each Before method receives a ref bool cancel flag that a handler
    /// can write. Each After method receives the flag by value, so writing it there changes nothing
    /// outside the handler. Move and change notifications carry the same extra arguments on both
    /// sides, while append and remove differ.
    /// </summary>
    [System.Runtime.InteropServices.ComImport()]
    [System.Runtime.InteropServices.InterfaceTypeAttribute(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsDual)]
    [System.Runtime.InteropServices.GuidAttribute("0AFFE16B-3209-4D7E-858C-8900359AF5FB")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute((System.Int16)(128))]
    public interface IGMLegendEntryEvents {
        
        /// <summary>
        /// BeforeAppend supplies the entry, the target entries collection, an int index and the
        /// writable cancel flag.
        /// </summary>
        [System.Runtime.InteropServices.TypeLibFuncAttribute((System.Int16)(64))]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        void BeforeAppend([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] LegendEntry pDGMLegendEntry, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] LegendEntries pDGMLegendEntries, int lIndex, ref bool pvbCancel);
        
        /// <summary>
        /// BeforeRemove supplies only the entry and the cancel flag, while AfterRemove below also
        /// gets the collection and index.
        /// </summary>
        [System.Runtime.InteropServices.TypeLibFuncAttribute((System.Int16)(64))]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        void BeforeRemove([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] LegendEntry pDGMLegendEntry, ref bool pvbCancel);
        
        /// <summary>
        /// BeforeMove has the same argument list as BeforeAppend: entry, collection, int index and
        /// a writable cancel flag.
        /// </summary>
        [System.Runtime.InteropServices.TypeLibFuncAttribute((System.Int16)(64))]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        void BeforeMove([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] LegendEntry pDGMLegendEntry, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] LegendEntries pDGMLegendEntries, int lIndex, ref bool pvbCancel);
        
        /// <summary>
        /// BeforeChange passes the kind of change as a 16-bit short, shChangeType, with the
        /// writable cancel flag.
        /// </summary>
        [System.Runtime.InteropServices.TypeLibFuncAttribute((System.Int16)(64))]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        void BeforeChange([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] LegendEntry pDGMLegendEntry, short shChangeType, ref bool pvbCancel);
        
        /// <summary>
        /// AfterAppend supplies only the entry and the final cancel flag, without the collection
        /// and index that BeforeAppend gets.
        /// </summary>
        [System.Runtime.InteropServices.TypeLibFuncAttribute((System.Int16)(64))]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        void AfterAppend([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] LegendEntry pDGMLegendEntry, bool vbCancel);
        
        /// <summary>
        /// AfterRemove supplies the entry, collection, index and the cancel flag by value.
        /// </summary>
        [System.Runtime.InteropServices.TypeLibFuncAttribute((System.Int16)(64))]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        void AfterRemove([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] LegendEntry pDGMLegendEntry, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] LegendEntries pDGMLegendEntries, int lIndex, bool vbCancel);
        
        /// <summary>
        /// AfterMove mirrors BeforeMove except that the cancel flag arrives by value.
        /// </summary>
        [System.Runtime.InteropServices.TypeLibFuncAttribute((System.Int16)(64))]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        void AfterMove([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] LegendEntry pDGMLegendEntry, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] LegendEntries pDGMLegendEntries, int lIndex, bool vbCancel);
        
        /// <summary>
        /// AfterChange repeats the short change kind and reports the cancel flag by value.
        /// </summary>
        [System.Runtime.InteropServices.TypeLibFuncAttribute((System.Int16)(64))]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        void AfterChange([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] LegendEntry pDGMLegendEntry, short shChangeType, bool vbCancel);
    }
    
    /// <summary>
    /// Each delegate below repeats the matching IGMLegendEntryEvents method exactly, including its
    /// marshaling attributes. ComVisibleAttribute(false) keeps these delegate types out of what is
    /// exposed to COM.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void IGMLegendEntryEvents_AfterAppendEventHandler([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] LegendEntry pDGMLegendEntry, bool vbCancel);
    
    /// <summary>
    /// Matches AfterChange: entry, short change kind and the cancel flag by value.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void IGMLegendEntryEvents_AfterChangeEventHandler([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] LegendEntry pDGMLegendEntry, short shChangeType, bool vbCancel);
    
    /// <summary>
    /// Matches AfterMove: entry, collection, int index and the cancel flag by value.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void IGMLegendEntryEvents_AfterMoveEventHandler([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] LegendEntry pDGMLegendEntry, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] LegendEntries pDGMLegendEntries, int lIndex, bool vbCancel);
    
    /// <summary>
    /// Matches AfterRemove, with the same argument list as AfterMove.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void IGMLegendEntryEvents_AfterRemoveEventHandler([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] LegendEntry pDGMLegendEntry, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] LegendEntries pDGMLegendEntries, int lIndex, bool vbCancel);

    /// <summary>
    /// Matches BeforeAppend, and the ref bool lets a handler set the cancel flag seen by the
    /// caller.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void IGMLegendEntryEvents_BeforeAppendEventHandler([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] LegendEntry pDGMLegendEntry, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] LegendEntries pDGMLegendEntries, int lIndex, ref bool pvbCancel);
    
    /// <summary>
    /// Matches BeforeChange: entry, short change kind and a ref cancel flag.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void IGMLegendEntryEvents_BeforeChangeEventHandler([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] LegendEntry pDGMLegendEntry, short shChangeType, ref bool pvbCancel);
    
    /// <summary>
    /// Matches BeforeMove, with the same argument list as BeforeAppend.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void IGMLegendEntryEvents_BeforeMoveEventHandler([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] LegendEntry pDGMLegendEntry, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] LegendEntries pDGMLegendEntries, int lIndex, ref bool pvbCancel);
    
    /// <summary>
    /// Matches BeforeRemove: only the entry and a ref cancel flag, without the collection or index.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void IGMLegendEntryEvents_BeforeRemoveEventHandler([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] LegendEntry pDGMLegendEntry, ref bool pvbCancel);
}
