/*
 * Managed declarations of COM classes from a type library, one per feature-model object, with each
 * class paired with the COM interfaces it implements. Every method is an extern body marked
 * InternalCall, so the runtime forwards each call to the wrapped COM object and converts arguments
 * and results using the MarshalAs attributes. Collection classes expose their COM enumerator as an
 * IEnumerator, so a foreach over them walks the COM collection. Some classes also list an event
 * source interface, which lets managed handlers subscribe to COM events. Warning 1591 (missing XML
 * comment) is turned off for the declarations and restored at the end.
 */
#pragma warning disable 1591

namespace Pelrenor.GeoMedia.PAFM
{
    using System;
    using System.Reflection;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    using System.Runtime.InteropServices.CustomMarshalers;
    using System.Collections;
    using Pelrenor.GeoMedia.PDBPipe;
    
    
    /// <summary>
    ///GAssociationRoles Class 
    ///</summary>
    [ClassInterfaceAttribute(ClassInterfaceType.None)]
    [Guid("09713417-9D72-11D5-9283-0000E22B9EF0")]
    [TypeLibType(TypeLibTypeFlags.FHidden)]
    [ComImport()]
    public class GAssociationRolesClass : _GAssociationRoles, GAssociationRoles, System.Collections.IEnumerable
    {
        /// <summary>
        /// DispId -4 is the standard COM identifier for the new-enumerator member; the custom
        /// marshaler wraps the IEnumVARIANT that COM returns into an IEnumerator, which lets a
        /// foreach loop over this collection.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(-4)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        public virtual extern System.Collections.IEnumerator GetEnumerator();
    }
    
    /// <summary>
    ///GAttributeClass Class 
    ///</summary>
    [ClassInterfaceAttribute(ClassInterfaceType.None)]
    [Guid("09713406-9D72-11D5-9283-0000E22B9EF0")]
    [TypeLibType(TypeLibTypeFlags.FHidden)]
    [ComImport()]
    [ComSourceInterfaces("Pelrenor.GeoMedia.PAFM._GAttributeClassEvents\0\0")]
    public class GAttributeClassClass : _GAttributeClass, GAttributeClass, _GAttributeClassEvents_Event
    {
        /// <summary>
        /// The feature argument is passed as an IDispatch pointer, so it must be an object the
        /// marshaller can expose through IDispatch. The returned interface is wrapped in a runtime
        /// callable wrapper, and a failing HRESULT surfaces as an exception instead of a return
        /// value.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(7)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern GAttribute GetAttribute([In, MarshalAs(UnmanagedType.IDispatch)] object objIFeature);
    }
    
    /// <summary>
    ///GAttribute Class 
    ///</summary>
    [ClassInterfaceAttribute(ClassInterfaceType.None)]
    [DefaultMemberAttribute("Value")]
    [Guid("09713407-9D72-11D5-9283-0000E22B9EF0")]
    [TypeLibType(TypeLibTypeFlags.FHidden)]
    [ComImport()]
    public class GAttributeClass_2 : _GAttribute, GAttribute
    {
        /// <summary>
        /// Returns the COM boolean result. The reasons come back through an out VARIANT, so the
        /// caller receives whatever managed object that VARIANT maps to (for example an array, a
        /// string or null) and must check its type before use.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(6)]
        public virtual extern bool Validate([In] TraversalConstants enumDeepOrShallow, [Out, MarshalAs(UnmanagedType.Struct)] out object varReasons);
    }
    
    /// <summary>
    ///GAttributeClasses Class 
    ///</summary>
    [ClassInterfaceAttribute(ClassInterfaceType.None)]
    [Guid("09713414-9D72-11D5-9283-0000E22B9EF0")]
    [TypeLibType(TypeLibTypeFlags.FHidden)]
    [ComImport()]
    public class GAttributeClassesClass : _GAttributeClasses, GAttributeClasses, System.Collections.IEnumerable
    {
        /// <summary>
        /// Standard enumerator member (DispId -4); the marshaler adapts the COM enumerator so this
        /// class's IEnumerable implementation yields each element as a managed object.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(-4)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        public virtual extern System.Collections.IEnumerator GetEnumerator();
    }
    
    /// <summary>
    ///GAttributes Class 
    ///</summary>
    [ClassInterfaceAttribute(ClassInterfaceType.None)]
    [Guid("09713415-9D72-11D5-9283-0000E22B9EF0")]
    [TypeLibType(TypeLibTypeFlags.FHidden)]
    [ComImport()]
    public class GAttributesClass : _GAttributes, GAttributes, System.Collections.IEnumerable
    {
        /// <summary>
        /// Same enumerator pattern as the other collection classes: the COM IEnumVARIANT is wrapped
        /// so foreach can walk the attributes.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(-4)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        public virtual extern System.Collections.IEnumerator GetEnumerator();
    }
    
    /// <summary>
    ///GClassObjects Class 
    ///</summary>
    [ClassInterfaceAttribute(ClassInterfaceType.None)]
    [Guid("09713422-9D72-11D5-9283-0000E22B9EF0")]
    [TypeLibType(TypeLibTypeFlags.FHidden)]
    [ComImport()]
    public class GClassObjectsClass : DGMClassObjects, GClassObjects, System.Collections.IEnumerable
    {
        /// <summary>
        /// TypeLibFunc flag 64 is FHidden, which hides the member from browsers, but it is still
        /// callable; DispId -4 together with the marshaler make this the collection's foreach entry
        /// point.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [TypeLibFunc(((short)(64)))]
        [DispId(-4)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        public virtual extern System.Collections.IEnumerator GetEnumerator();
        /// <summary>
        /// Takes the object as a typed GPersist interface rather than IDispatch, so the argument
        /// must implement that interface or marshalling fails before the COM call is made.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(2)]
        public virtual extern void Append([In, MarshalAs(UnmanagedType.Interface)] GPersist pPersist);
        /// <summary>
        /// The index is sent as a VARIANT, so a number or a string can be passed and the COM side
        /// decides how to resolve it. The removed object is returned as GPersist.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(3)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern GPersist Remove([In, MarshalAs(UnmanagedType.Struct)] object vIndex);
    }
    
    /// <summary>
    ///GDefinitionControl Class 
    ///</summary>
    [ClassInterfaceAttribute(ClassInterfaceType.None)]
    [Guid("09713421-9D72-11D5-9283-0000E22B9EF0")]
    [TypeLibType(TypeLibTypeFlags.FHidden)]
    [ComImport()]
    public class GDefinitionControlClass : DGMDefinitionControl, GDefinitionControl
    {
        /// <summary>
        /// The objects argument travels as one VARIANT, so a single object or an array can be
        /// passed without any conversion here.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1)]
        public virtual extern void SetObjects([In, MarshalAs(UnmanagedType.Struct)] object vObjects);
        /// <summary>
        /// Passes the root preference name as a BSTR and the preference set as IDispatch; both go
        /// straight to the COM object unchanged.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(2)]
        public virtual extern void RestoreDefaults([In, MarshalAs(UnmanagedType.BStr)] string bstrRootPreference, [In, MarshalAs(UnmanagedType.IDispatch)] object objPreferenceSet);
        /// <summary>
        /// Mirrors RestoreDefaults with the same two arguments and the same marshalling, so the
        /// root name and preference set passed here should match the ones used when restoring.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(3)]
        public virtual extern void StoreDefaults([In, MarshalAs(UnmanagedType.BStr)] string bstrRootPreference, [In, MarshalAs(UnmanagedType.IDispatch)] object objPreferenceSet);
        /// <summary>
        /// Takes no arguments and returns nothing, so the effect is visible only through the state
        /// of the COM object; an exception is the only signal of failure.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(4)]
        public virtual extern void Apply();
    }
    
    /// <summary>
    ///GExtensions Class 
    ///</summary>
    [ClassInterfaceAttribute(ClassInterfaceType.None)]
    [Guid("0971341C-9D72-11D5-9283-0000E22B9EF0")]
    [TypeLibType(TypeLibTypeFlags.FHidden)]
    [ComImport()]
    public class GExtensionsClass : _GExtensions, GExtensions
    {
        /// <summary>
        /// The extension name is sent as a BSTR and the result is returned late-bound as IDispatch,
        /// so callers get a plain object and must cast it or use reflection to reach its members.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        public virtual extern object GetExtension([In, MarshalAs(UnmanagedType.BStr)] string strExtensionName);
    }
    
    /// <summary>
    ///GFeatureClass Class 
    ///</summary>
    [ClassInterfaceAttribute(ClassInterfaceType.None)]
    [Guid("09713402-9D72-11D5-9283-0000E22B9EF0")]
    [TypeLibType(TypeLibTypeFlags.FHidden)]
    [ComImport()]
    [ComSourceInterfaces("Pelrenor.GeoMedia.PAFM._GFeatureClassEvents\0\0")]
    public class GFeatureClassClass : _GFeatureClass, GFeatureClass, _GFeatureClassEvents_Event
    {
        /// <summary>
        /// Accepts a GRecordset from the PDBPipe namespace as a typed interface. The returned
        /// GFeature wraps whatever COM object the call produces.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(9)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern GFeature GetFeature([In, MarshalAs(UnmanagedType.Interface)] Pelrenor.GeoMedia.PDBPipe.GRecordset objSelection);
        /// <summary>
        /// The filter is required and is sent as a BSTR. The five Optional arguments are each
        /// marshalled as a VARIANT, so any value a caller supplies is converted to a VARIANT and
        /// its meaning is decided on the COM side. The result is a PDBPipe GRecordset, which can
        /// then be handed back to GetFeature.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(10)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern Pelrenor.GeoMedia.PDBPipe.GRecordset OpenSelection([In, MarshalAs(UnmanagedType.BStr)] string bstrFilter, [In, Optional, MarshalAs(UnmanagedType.Struct)] object vType, [In, Optional, MarshalAs(UnmanagedType.Struct)] object vOptions, [In, Optional, MarshalAs(UnmanagedType.Struct)] object vSpatialOperator, [In, Optional, MarshalAs(UnmanagedType.Struct)] object vSpatialGeometryFilter, [In, Optional, MarshalAs(UnmanagedType.Struct)] object vGeometryFieldName);
    }
    
    /// <summary>
    ///GFeature Class 
    ///</summary>
    [ClassInterfaceAttribute(ClassInterfaceType.None)]
    [Guid("09713404-9D72-11D5-9283-0000E22B9EF0")]
    [TypeLibType(TypeLibTypeFlags.FHidden)]
    [ComImport()]
    public class GFeatureClass_2 : _GFeature, GFeature
    {
        /// <summary>
        /// AddNew, Edit, Delete, Update and CancelUpdate take no arguments and return nothing. Any
        /// ordering the COM object requires between them is enforced only on the COM side, and
        /// breaking it surfaces as an exception from the failing HRESULT.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(9)]
        public virtual extern void AddNew();
        /// <summary>
        /// Works on the same wrapped feature object as AddNew; no state is kept on the managed side
        /// between these calls.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(10)]
        public virtual extern void Edit();
        /// <summary>
        /// Has the same void, argument-free signature as the other edit calls, so the caller sees a
        /// failure only as an exception.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(11)]
        public virtual extern void Delete();
        /// <summary>
        /// Commits nothing on the managed side; the call is forwarded to the COM object as-is.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(12)]
        public virtual extern void Update();
        /// <summary>
        /// Forwarded unchanged, like the other edit calls.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(13)]
        public virtual extern void CancelUpdate();
        /// <summary>
        /// Same shape as the attribute Validate: a traversal constant chooses deep or shallow
        /// checking, and the reasons come back in an out VARIANT whose managed type must be checked
        /// by the caller.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(14)]
        public virtual extern bool Validate([In] TraversalConstants enumDeepOrShallow, [Out, MarshalAs(UnmanagedType.Struct)] out object varReasons);
    }
    
    /// <summary>
    ///GFeatureClasses Class 
    ///</summary>
    [ClassInterfaceAttribute(ClassInterfaceType.None)]
    [Guid("09713412-9D72-11D5-9283-0000E22B9EF0")]
    [TypeLibType(TypeLibTypeFlags.FHidden)]
    [ComImport()]
    public class GFeatureClassesClass : _GFeatureClasses, GFeatureClasses, System.Collections.IEnumerable
    {
        /// <summary>
        /// Enumerator member using the standard DispId -4 and the marshaler that turns IEnumVARIANT
        /// into IEnumerator.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(-4)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        public virtual extern System.Collections.IEnumerator GetEnumerator();
    }
    
    /// <summary>
    ///GInheritance Class 
    ///</summary>
    [ClassInterfaceAttribute(ClassInterfaceType.None)]
    [Guid("09713410-9D72-11D5-9283-0000E22B9EF0")]
    [TypeLibType(TypeLibTypeFlags.FHidden)]
    [ComImport()]
    public class GInheritanceClass : _GInheritance, GInheritance
    {
        /// <summary>
        /// Hidden through TypeLibFunc flag 64 but still callable; the class name is passed as a
        /// BSTR, and the test itself is done by the COM object.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(4)]
        [TypeLibFunc(((short)(64)))]
        public virtual extern bool IsKindOf([In, MarshalAs(UnmanagedType.BStr)] string strClass);
    }
    
    /// <summary>
    ///GInheritances Class 
    ///</summary>
    [ClassInterfaceAttribute(ClassInterfaceType.None)]
    [Guid("0971341D-9D72-11D5-9283-0000E22B9EF0")]
    [TypeLibType(TypeLibTypeFlags.FHidden)]
    [ComImport()]
    public class GInheritancesClass : _GInheritances, GInheritances, System.Collections.IEnumerable
    {
        /// <summary>
        /// Enumerator member using the same DispId -4 and marshaler pattern as the other
        /// collections.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(-4)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        public virtual extern System.Collections.IEnumerator GetEnumerator();
    }
    
    /// <summary>
    ///GOperationClass Class 
    ///</summary>
    [ClassInterfaceAttribute(ClassInterfaceType.None)]
    [Guid("0971340A-9D72-11D5-9283-0000E22B9EF0")]
    [TypeLibType(TypeLibTypeFlags.FHidden)]
    [ComImport()]
    public class GOperationClassClass : _GOperationClass, GOperationClass
    {
        /// <summary>
        /// The data-bound argument is Optional and passed as IDispatch; the returned GOperation can
        /// then be run with Invoke.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(5)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern GOperation GetOperation([In, Optional, MarshalAs(UnmanagedType.IDispatch)] object objDataBound);
    }
    
    /// <summary>
    ///GOperation Class 
    ///</summary>
    [ClassInterfaceAttribute(ClassInterfaceType.None)]
    [Guid("0971340B-9D72-11D5-9283-0000E22B9EF0")]
    [TypeLibType(TypeLibTypeFlags.FHidden)]
    [ComImport()]
    public class GOperationClass_2 : _GOperation, GOperation
    {
        /// <summary>
        /// Takes no arguments and returns nothing, so any inputs have to be set on the operation
        /// object before this call.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(4)]
        public virtual extern void Invoke();
    }
    
    /// <summary>
    ///GOperationClasses Class 
    ///</summary>
    [ClassInterfaceAttribute(ClassInterfaceType.None)]
    [Guid("09713418-9D72-11D5-9283-0000E22B9EF0")]
    [TypeLibType(TypeLibTypeFlags.FHidden)]
    [ComImport()]
    public class GOperationClassesClass : _GOperationClasses, GOperationClasses, System.Collections.IEnumerable
    {
        /// <summary>
        /// Enumerator member; the marshaler wraps the COM enumerator so foreach works over the
        /// operation classes.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(-4)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        public virtual extern System.Collections.IEnumerator GetEnumerator();
    }
    
    /// <summary>
    ///GOperations Class 
    ///</summary>
    [ClassInterfaceAttribute(ClassInterfaceType.None)]
    [Guid("09713419-9D72-11D5-9283-0000E22B9EF0")]
    [TypeLibType(TypeLibTypeFlags.FHidden)]
    [ComImport()]
    public class GOperationsClass : _GOperations, GOperations, System.Collections.IEnumerable
    {
        /// <summary>
        /// Enumerator member; the marshaler wraps the COM enumerator so foreach works over the
        /// operations.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(-4)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        public virtual extern System.Collections.IEnumerator GetEnumerator();
    }
    
    /// <summary>
    ///GPersist Class 
    ///</summary>
    [ClassInterfaceAttribute(ClassInterfaceType.None)]
    [Guid("09713420-9D72-11D5-9283-0000E22B9EF0")]
    [TypeLibType(TypeLibTypeFlags.FHidden)]
    [ComImport()]
    public class GPersistClass : _GPersist, GPersist
    {
        /// <summary>
        /// The candidate parent is passed as IDispatch and the COM object's boolean answer is
        /// returned directly.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(6)]
        public virtual extern bool IsValidParentObject([In, MarshalAs(UnmanagedType.IDispatch)] object objParentObject);
        /// <summary>
        /// Unlike the feature and attribute Validate methods, the errors VARIANT is passed by ref:
        /// the caller's value is sent in and may be replaced with the value COM writes back.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(8)]
        public virtual extern bool Validate([In] TraversalConstants shTraversalConstant, [In, Out, MarshalAs(UnmanagedType.Struct)] ref object pvErrors);
    }
    
    /// <summary>
    ///GPersistData Class 
    ///</summary>
    [ClassInterfaceAttribute(ClassInterfaceType.None)]
    [Guid("0971341F-9D72-11D5-9283-0000E22B9EF0")]
    [TypeLibType(TypeLibTypeFlags.FHidden)]
    [ComImport()]
    public class GPersistDataClass : _GPersistData, GPersistData
    {
        /// <summary>
        /// The class type is a plain int passed by value. The result is a GClassObjects collection,
        /// which supports Append, Remove and enumeration.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(5)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern GClassObjects GetBaseClasses([In] int lClassType);
        /// <summary>
        /// Same signature and result type as GetBaseClasses; only the dispatch id differs.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(6)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern GClassObjects GetSubClasses([In] int lClassType);
        /// <summary>
        /// Hidden member (flag 64). The parent is passed as a typed GPersist and the new object is
        /// returned as GPersist.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [TypeLibFunc(((short)(64)))]
        [DispId(8)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern GPersist Clone([In, MarshalAs(UnmanagedType.Interface)] GPersist pParent);
        /// <summary>
        /// Like Clone, but with an extra Optional GPersistMgr argument that is passed through as an
        /// interface pointer.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [TypeLibFunc(((short)(64)))]
        [DispId(9)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern GPersist Copy([In, MarshalAs(UnmanagedType.Interface)] GPersist pParent, [In, Optional, MarshalAs(UnmanagedType.Interface)] GPersistMgr pPersistMgr);
        /// <summary>
        /// The value is looked up by a BSTR name and returned as a VARIANT, so the managed result
        /// type depends on what the COM object stores under that name.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(10)]
        [return: MarshalAs(UnmanagedType.Struct)]
        public virtual extern object GetValue([In, MarshalAs(UnmanagedType.BStr)] string sName);
        /// <summary>
        /// The value is sent as a VARIANT, so any managed value the marshaller can convert is
        /// accepted.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(11)]
        public virtual extern void SetValue([In, MarshalAs(UnmanagedType.BStr)] string sName, [In, MarshalAs(UnmanagedType.Struct)] object vValue);
        /// <summary>
        /// Hidden counterpart of GetValue, with the same name-based BSTR lookup and VARIANT result.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(12)]
        [return: MarshalAs(UnmanagedType.Struct)]
        [TypeLibFunc(((short)(64)))]
        public virtual extern object GetClonedValue([In, MarshalAs(UnmanagedType.BStr)] string sName);
        /// <summary>
        /// Takes no arguments, so any values previously read with GetValue stay as they were and
        /// must be read again.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(13)]
        public virtual extern void Refresh();
        /// <summary>
        /// Compares against another GPersistData passed as a typed interface, unlike
        /// GInheritance.IsKindOf, which takes a class name string.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(14)]
        public virtual extern bool IsKindOf([In, MarshalAs(UnmanagedType.Interface)] GPersistData pGPersistData);
    }
}
#pragma warning restore 1591
