/*
 * Declares managed bindings to a set of COM classes, interfaces, constants and event delegates so
 * .NET code can call them directly or through IDispatch. The class types carry ComImport, so each
 * extern InternalCall method forwards to the underlying COM object. Arguments are marshalled as
 * the attributes state: strings as BSTR, object as VARIANT or IDispatch. The collections expose
 * DispId -4 and turn the returned IEnumVARIANT into a .NET IEnumerator, so foreach works over
 * them. Several Validate methods take a TraversalConstants value and return reasons through a
 * VARIANT parameter.
 */
namespace Pelrenor.GeoMedia.PAFM {
    using System.Reflection;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    
    
    /// <summary>
    /// FCanCreate is set and the type is ComImport, so constructing GPersistMgrClass creates the
    /// COM object registered under this GUID. The ComSourceInterfaces entry names the event source
    /// interface, and the double null ends that list. This is what lets the runtime connect
    /// _GPersistMgrEvents_Event handlers to the COM object's events.
    /// </summary>
    [ComImport()]
    [ClassInterface(ClassInterfaceType.None)]
    [ComSourceInterfaces("Pelrenor.GeoMedia.PAFM._GPersistMgrEvents\0\0")]
    [Guid("D17553B4-F083-11D4-B66D-005004AA9448")]
    [TypeLibType(TypeLibTypeFlags.FCanCreate | TypeLibTypeFlags.FHidden)]
    public class GPersistMgrClass : _GPersistMgr, GPersistMgr, _GPersistMgrEvents_Event {
        
        /// <summary>
        /// Each method here is an extern stub that the runtime routes to the COM object, so its
        /// DispId and parameter marshalling must match the COM type library exactly.
        /// bstrSurrogateProgID is optional on the COM side.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(4)]
        public virtual extern void RegisterObjectClass([In()] [MarshalAs(UnmanagedType.BStr)] string bstrProgID, [In()] [MarshalAs(UnmanagedType.BStr)] string bstrStorageName, [In()] [Optional()] [MarshalAs(UnmanagedType.BStr)] string bstrSurrogateProgID);
        
        /// <summary>
        /// Takes only the ProgID, the same string key that RegisterObjectClass receives.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(5)]
        public virtual extern void UnregisterObjectClass([In()] [MarshalAs(UnmanagedType.BStr)] string bstrProgID);
        
        /// <summary>
        /// The result comes back as a VARIANT, so callers must inspect or cast it. The optional
        /// sIID string travels as a BSTR.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(6)]
        [return: MarshalAs(UnmanagedType.Struct)]
        public virtual extern object GetObjectClasses([In()] [Optional()] [MarshalAs(UnmanagedType.BStr)] string sIID);
        
        /// <summary>
        /// The new instance is returned through IDispatch, so callers either use late binding or
        /// cast it to the interface they expect. A failing HRESULT surfaces as a COMException
        /// rather than a null result.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(7)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        public virtual extern object CreatePersistInstance([In()] [MarshalAs(UnmanagedType.BStr)] string bstrProgID, [In()] [MarshalAs(UnmanagedType.Interface)] GPersist pParent);
        
        /// <summary>
        /// FHidden on this method only hides it from type-library browsers; it stays callable.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(8)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden)]
        public virtual extern void Publish();
        
        /// <summary>
        /// A failing HRESULT becomes an exception rather than a false return, so false and an
        /// exception are separate outcomes for the caller.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(9)]
        public virtual extern bool CommitChanges([In()] [Optional()] bool vbRemoveOrphans);
    }
    
    /// <summary>
    /// A hidden coclass that lacks the FCanCreate flag carried by GPersistMgrClass.
    /// </summary>
    [ComImport()]
    [Guid("0971340C-9D72-11D5-9283-0000E22B9EF0")]
    [ClassInterface(ClassInterfaceType.None)]
    [TypeLibType(TypeLibTypeFlags.FHidden)]
    public class GRuleClassClass : _GRuleClass, GRuleClass {
        
        /// <summary>
        /// The parent goes in as IDispatch, and the rule comes back as a GRule interface pointer.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(5)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern GRule GetRule([In()] [MarshalAs(UnmanagedType.IDispatch)] object objParentInstance);
    }
    
    /// <summary>
    /// Same pattern for the rule object: it is hidden, lacks FCanCreate, and Validate is its one
    /// member.
    /// </summary>
    [ComImport()]
    [Guid("0971340D-9D72-11D5-9283-0000E22B9EF0")]
    [ClassInterface(ClassInterfaceType.None)]
    [TypeLibType(TypeLibTypeFlags.FHidden)]
    public class GRuleClass_2 : _GRule, GRule {
        
        /// <summary>
        /// varReasons is in/out: whatever the caller passes is marshalled to COM as a VARIANT and
        /// may be replaced on return. The bool result and the reasons come back separately.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(3)]
        public virtual extern bool Validate([In()] [Out()] [MarshalAs(UnmanagedType.Struct)] ref object varReasons);
    }
    
    /// <summary>
    /// This is a collection of rule classes.  You may enumerate the rule class instances it holds.
    /// </summary>
    [ComImport()]
    [Guid("0971341A-9D72-11D5-9283-0000E22B9EF0")]
    [ClassInterface(ClassInterfaceType.None)]
    [TypeLibType(TypeLibTypeFlags.FHidden)]
    public class GRuleClassesClass : _GRuleClasses, GRuleClasses, System.Collections.IEnumerable {
        
        /// <summary>
        /// DispId -4 is the standard COM enumerator slot. The custom marshaler wraps the COM
        /// IEnumVARIANT as an IEnumerator, which is what makes foreach work over this collection.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(-4)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        public virtual extern System.Collections.IEnumerator GetEnumerator();
    }
    
    /// <summary>
    /// This is a collection of rules.  You may enumerate the rule instances it holds.
    /// </summary>
    [ComImport()]
    [Guid("0971341B-9D72-11D5-9283-0000E22B9EF0")]
    [TypeLibType(TypeLibTypeFlags.FHidden)]
    [ClassInterface(ClassInterfaceType.None)]
    public class GRulesClass : _GRules, GRules, System.Collections.IEnumerable {
        
        /// <summary>
        /// Same enumerator binding as GRuleClassesClass, here over rule instances.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(-4)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        public virtual extern System.Collections.IEnumerator GetEnumerator();
    }
    
    /// <summary>
    /// Abstract so it cannot be instantiated; it only holds constants.
    /// </summary>
    [TypeLibType(TypeLibTypeFlags.FHidden)]
    [Guid("0971341E-9D72-11D5-9283-0000E22B9EF0")]
    public abstract class PersistDataConstants {
        /// <summary>
        /// Because it is const, the string is compiled into each caller, so changing it means
        /// rebuilding those callers.
        /// </summary>
        [MarshalAs(UnmanagedType.BStr)]
        public const string gmpdVersion = "Version";
    }
    
    /// <summary>
    /// Supplies the enumDeepOrShallow argument to the Validate methods of _GAssociationRole,
    /// _GAttribute and _GFeature.
    /// </summary>
    [TypeLibType(TypeLibTypeFlags.FHidden)]
    public enum TraversalConstants {
        
        /// <summary>
        /// These numbers are exactly what COM receives, so they must stay 1 and 2.
        /// </summary>
        gmtvDeep = 1,
        
        gmtvShallow = 2,
    }
    
    /// <summary>
    /// This interface encompasses a particular feature class's association role definition
    /// </summary>
    [ComImport()]
    [Guid("8E1761A3-74D8-11D3-8480-0050040CD125")]
    [TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable)]
    public interface _GAssociationRole {
        
        /// <summary>
        /// This is a dual interface: late-bound callers use each DispId and vtable callers use
        /// declaration order, so neither may change. The result is a VARIANT whose content the
        /// caller must inspect or cast.
        /// </summary>
        [DispId(6)]
        [return: MarshalAs(UnmanagedType.Struct)]
        object GetAssociatedFeatures([In()] AssociationRoleReturnTypeConstants lngTypeAssociatedFeatures);
        
        /// <summary>
        /// Also returns a VARIANT; the kind of result requested is passed as an
        /// AssociationRoleReturnTypeConstants value.
        /// </summary>
        [DispId(7)]
        [return: MarshalAs(UnmanagedType.Struct)]
        object GetConnectivityFeatures([In()] AssociationRoleReturnTypeConstants lngReturnType);
        
        /// <summary>
        /// Takes the feature as an interface pointer and returns an AssociationStatusConstants
        /// value directly.
        /// </summary>
        [DispId(8)]
        AssociationStatusConstants GetAssociationStatus([In()] [MarshalAs(UnmanagedType.Interface)] GFeature objFeature);
        
        /// <summary>
        /// Returns void, so any failure reaches the caller only as a COMException.
        /// </summary>
        [DispId(9)]
        void Associate([In()] [MarshalAs(UnmanagedType.Interface)] GFeature objInstance);
        
        /// <summary>
        /// Mirrors Associate, with the same error behaviour.
        /// </summary>
        [DispId(10)]
        void Disassociate([In()] [MarshalAs(UnmanagedType.Interface)] GFeature objInstance);
        
        /// <summary>
        /// varReasons is out only, so no value is sent; COM fills it as a VARIANT alongside the
        /// bool result.
        /// </summary>
        [DispId(11)]
        bool Validate([In()] TraversalConstants enumDeepOrShallow, [Out()] [MarshalAs(UnmanagedType.Struct)] out object varReasons);
    }
    
    /// <summary>
    /// Its one method, GetAssociationRole, is bound at DispId 8 in a dual interface.
    /// </summary>
    [ComImport()]
    [Guid("DF466828-41D3-11D3-8213-000000000000")]
    [TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable)]
    public interface _GAssociationRoleClass {
        
        /// <summary>
        /// The data-bound object goes in as IDispatch, so any object exposing IDispatch is accepted
        /// at compile time.
        /// </summary>
        [DispId(8)]
        [return: MarshalAs(UnmanagedType.Interface)]
        GAssociationRole GetAssociationRole([In()] [MarshalAs(UnmanagedType.IDispatch)] object objDataBound);
    }
    
    /// <summary>
    /// Occurs immediately before an association is made.  You may cancel the operation by
    /// setting the vbCanceled parameter to true in your event handler.
    /// </summary>
    [ComVisible(false)]
    public delegate void _GAssociationRoleClassEvents_BeforeAssociateEventHandler([In()] [MarshalAs(UnmanagedType.Interface)] GAssociationRole objAssociationRole, [In()] [MarshalAs(UnmanagedType.Interface)] GFeature objFeature, out bool vbCanceled);
    
    /// <summary>
    /// As with BeforeAssociate, vbCancel is out, so every handler must assign it before returning.
    /// </summary>
    [ComVisible(false)]
    public delegate void _GAssociationRoleClassEvents_BeforeDisassociateEventHandler([In()] [MarshalAs(UnmanagedType.Interface)] GAssociationRole objAssociationRole, [In()] [MarshalAs(UnmanagedType.Interface)] GFeature objFeature, out bool vbCancel);
    
    /// <summary>
    /// GetEnumerator is redeclared with new so that DispId -4 and the custom marshaler apply
    /// instead of the inherited IEnumerable signature.
    /// </summary>
    [ComImport()]
    [TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable)]
    [Guid("76B6A650-8C3F-11D3-848B-0050040CD125")]
    public interface _GAssociationRoleClasses : System.Collections.IEnumerable {
        
        /// <summary>
        /// Same enumerator marshalling as the rule collections.
        /// </summary>
        [DispId(-4)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        new System.Collections.IEnumerator GetEnumerator();
    }
    
    /// <summary>
    /// This collection encompasses all of the _GAssociationRole objects for a particular
    /// _GFeatureClass instance.
    /// </summary>
    [ComImport()]
    [Guid("476D6B70-CC45-11D4-849A-0050040CD125")]
    [TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable)]
    public interface _GAssociationRoles : System.Collections.IEnumerable {
        
        /// <summary>
        /// Same redeclaration and marshalling as _GAssociationRoleClasses.
        /// </summary>
        [DispId(-4)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        new System.Collections.IEnumerator GetEnumerator();
    }
    
    /// <summary>
    /// This interface encompasses all of the attributes for a particular feature
    /// </summary>
    [ComImport()]
    [Guid("5A68AC8C-74BF-11D3-8480-0050040CD125")]
    [DefaultMember("Value")]
    [TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable)]
    public interface _GAttribute {
        
        /// <summary>
        /// Same deep/shallow flag and out-only reasons as _GAssociationRole.Validate.
        /// </summary>
        [DispId(6)]
        bool Validate([In()] TraversalConstants enumDeepOrShallow, [Out()] [MarshalAs(UnmanagedType.Struct)] out object varReasons);
    }
    
    /// <summary>
    /// This interface encompasses a feature's attribute definitions
    /// </summary>
    [ComImport()]
    [Guid("DF466826-41D3-11D3-8213-000000000000")]
    [TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable)]
    public interface _GAttributeClass {
        
        /// <summary>
        /// The feature goes in as IDispatch, and the result is a GAttribute interface pointer.
        /// </summary>
        [DispId(7)]
        [return: MarshalAs(UnmanagedType.Interface)]
        GAttribute GetAttribute([In()] [MarshalAs(UnmanagedType.IDispatch)] object objIFeature);
    }
    
    /// <summary>
    /// InterfaceIsIUnknown makes this a vtable-only event interface. Calls are matched by method
    /// order, not by DispId, so BeforeSetValue must stay first and AfterSetValue second.
    /// </summary>
    [ComImport()]
    [InterfaceType(ComInterfaceType.InterfaceIsIUnknown)]
    [Guid("7E7E2278-320D-43D6-A861-737073BBC7C8")]
    [TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FOleAutomation)]
    public interface _GAttributeClassEvents {
        
        /// <summary>
        /// Occurs immediately before the setting of the value of an attribute.  You may cancel the operation by
        /// setting the vbCancel parameter to true in your event handler.   You may apply
        /// data validation rules in this method.
        /// </summary>
        void BeforeSetValue([In()] [MarshalAs(UnmanagedType.Interface)] GAttribute objAttribute, [In()] [MarshalAs(UnmanagedType.Struct)] object vNewValue, ref bool vbCancel);
        
        /// <summary>
        /// Occurs immediately after the setting of an attribute value.  
        /// </summary>
        void AfterSetValue([In()] bool vbCanceled, [In()] [MarshalAs(UnmanagedType.Interface)] GAttribute objAttribute);
    }
    
    /// <summary>
    /// This delegate declares vbCancel as out, so every handler must assign it before returning.
    /// Assigning false leaves the set uncancelled.
    /// </summary>
    [ComVisible(false)]
    public delegate void _GAttributeClassEvents_BeforeSetValueEventHandler([In()] [MarshalAs(UnmanagedType.Interface)] GAttribute objAttribute, [In()] [MarshalAs(UnmanagedType.Struct)] object vNewValue, out bool vbCancel);
    
    /// <summary>
    /// This object encompasses a collection of feature attribute mappings
    /// </summary>
    [ComImport()]
    [Guid("8E176179-74D8-11D3-8480-0050040CD125")]
    [TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable)]
    public interface _GAttributeClasses : System.Collections.IEnumerable {
        
        /// <summary>
        /// Same enumerator binding, here over attribute classes.
        /// </summary>
        [DispId(-4)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        new System.Collections.IEnumerator GetEnumerator();
    }
    
    /// <summary>
    /// This collection encompasses all of the _GAttribute objects for a particular
    /// _GFeature instance.
    /// </summary>
    [ComImport()]
    [TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable)]
    [Guid("267CD4EA-CC3C-11D4-849A-0050040CD125")]
    public interface _GAttributes : System.Collections.IEnumerable {
        
        /// <summary>
        /// Same enumerator binding, here over attributes.
        /// </summary>
        [DispId(-4)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        new System.Collections.IEnumerator GetEnumerator();
    }
    
    /// <summary>
    /// This object encompasses the definition of a feature and references the underlying
    /// data source of the feature.
    /// </summary>
    [ComImport()]
    [Guid("8E176180-74D8-11D3-8480-0050040CD125")]
    [TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable)]
    public interface _GFeature {
        
        /// <summary>
        /// AddNew, Edit, Delete, Update and CancelUpdate all return nothing, so any failure reaches
        /// the caller as a COMException.
        /// </summary>
        [DispId(9)]
        void AddNew();
        
        [DispId(10)]
        void Edit();
        
        [DispId(11)]
        void Delete();
        
        [DispId(12)]
        void Update();
        
        [DispId(13)]
        void CancelUpdate();
        
        /// <summary>
        /// Same Validate shape as _GAttribute.Validate: a traversal flag in, a bool back, and
        /// reasons as an out VARIANT.
        /// </summary>
        [DispId(14)]
        bool Validate([In()] TraversalConstants enumDeepOrShallow, [Out()] [MarshalAs(UnmanagedType.Struct)] out object varReasons);
    }
    
    /// <summary>
    /// This object encompasses the feature definitions for a given feature class.
    /// </summary>
    [ComImport()]
    [TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable)]
    [Guid("8E176178-74D8-11D3-8480-0050040CD125")]
    public interface _GFeatureClass {
        
        /// <summary>
        /// The argument has the same GRecordset type that OpenSelection returns, so a selection
        /// opened there can be passed straight in.
        /// </summary>
        [DispId(9)]
        [return: MarshalAs(UnmanagedType.Interface)]
        GFeature GetFeature([In()] [MarshalAs(UnmanagedType.Interface)] Pelrenor.GeoMedia.PDBPipe.GRecordset objSelection);
        
        /// <summary>
        /// Only bstrFilter is required. The five optional arguments travel as VARIANTs, so one the
        /// caller leaves out reaches COM as a missing-value VARIANT rather than null.
        /// </summary>
        [DispId(10)]
        [return: MarshalAs(UnmanagedType.Interface)]
        Pelrenor.GeoMedia.PDBPipe.GRecordset OpenSelection([In()] [MarshalAs(UnmanagedType.BStr)] string bstrFilter, [In()] [Optional()] [MarshalAs(UnmanagedType.Struct)] object vType, [In()] [Optional()] [MarshalAs(UnmanagedType.Struct)] object vOptions, [In()] [Optional()] [MarshalAs(UnmanagedType.Struct)] object vSpatialOperator, [In()] [Optional()] [MarshalAs(UnmanagedType.Struct)] object vSpatialGeometryFilter, [In()] [Optional()] [MarshalAs(UnmanagedType.Struct)] object vGeometryFieldName);
    }
}
