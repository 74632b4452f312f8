/*
 * Declares the association-role event source interface and handler delegates shaped like its After
 * callbacks and like the attribute AfterSetValue callback. It also declares the event interfaces
 * that bind each source interface to its event provider. The creatable interfaces for the role,
 * attribute and feature classes and the persist manager inherit these event interfaces.
 */
namespace Pelrenor.GeoMedia.PAFM
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    // Source interface of GAssociationRoleClassClass (IID as its event provider names it), with the
    // members that its sink helper implements.
    [ComImport]
    [Guid("097133F4-9D72-11D5-9283-0000E22B9EF0")]
    [InterfaceType(ComInterfaceType.InterfaceIsIUnknown)]
    [TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FOleAutomation)]
    public interface _GAssociationRoleClassEvents
    {
        /// <summary>
        /// The source interface is IUnknown-based, so callbacks are matched by vtable slot, and
        /// these four methods must keep their order. BeforeAssociate passes vbCanceled by ref, so
        /// the sink can read it and change it for the caller.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void BeforeAssociate([In, MarshalAs(UnmanagedType.Interface)] GAssociationRole objAssociationRole, [In, MarshalAs(UnmanagedType.Interface)] GFeature objFeature, ref bool vbCanceled);

        /// <summary>
        /// After callbacks receive the cancel outcome as a plain input bool, placed first, ahead of
        /// the role and the feature.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void AfterAssociate([In] bool vbCanceled, [In, MarshalAs(UnmanagedType.Interface)] GAssociationRole objAssociationRole, [In, MarshalAs(UnmanagedType.Interface)] GFeature objFeature);

        /// <summary>
        /// The by-ref flag here is named vbCancel, not vbCanceled as in BeforeAssociate.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void BeforeDisassociate([In, MarshalAs(UnmanagedType.Interface)] GAssociationRole objAssociationRole, [In, MarshalAs(UnmanagedType.Interface)] GFeature objFeature, ref bool vbCancel);

        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void AfterDisassociate([In] bool vbCanceled, [In, MarshalAs(UnmanagedType.Interface)] GAssociationRole objAssociationRole, [In, MarshalAs(UnmanagedType.Interface)] GFeature objFeature);
    }

    /// <summary>
    /// The parameters mirror AfterAssociate in both order and marshaling.
    /// </summary>
    [ComVisible(false)]
    public delegate void _GAssociationRoleClassEvents_AfterAssociateEventHandler([In] bool vbCanceled, [In, MarshalAs(UnmanagedType.Interface)] GAssociationRole objAssociationRole, [In, MarshalAs(UnmanagedType.Interface)] GFeature objFeature);

    [ComVisible(false)]
    public delegate void _GAssociationRoleClassEvents_AfterDisassociateEventHandler([In] bool vbCanceled, [In, MarshalAs(UnmanagedType.Interface)] GAssociationRole objAssociationRole, [In, MarshalAs(UnmanagedType.Interface)] GFeature objFeature);

    /// <summary>
    /// This matches AfterSetValue on _GAttributeClassEvents: the outcome bool first, then the
    /// attribute as an interface pointer.
    /// </summary>
    [ComVisible(false)]
    public delegate void _GAttributeClassEvents_AfterSetValueEventHandler([In] bool vbCanceled, [In, MarshalAs(UnmanagedType.Interface)] GAttribute objAttribute);

    // Event interfaces of the source interfaces. Each event provider supplies the add_/remove_
    // methods by name; no file here subscribes through them, so they declare no events.
    [ComVisible(false), ComEventInterface(typeof(_GAssociationRoleClassEvents), typeof(_GAssociationRoleClassEvents_EventProvider)), TypeLibType(TypeLibTypeFlags.FHidden)]
    public interface _GAssociationRoleClassEvents_Event
    {
    }

    /// <summary>
    /// GAttributeClass inherits this interface, which links it to _GAttributeClassEvents.
    /// </summary>
    [ComVisible(false), ComEventInterface(typeof(_GAttributeClassEvents), typeof(_GAttributeClassEvents_EventProvider)), TypeLibType(TypeLibTypeFlags.FHidden)]
    public interface _GAttributeClassEvents_Event
    {
    }

    /// <summary>
    /// GFeatureClass inherits this interface.
    /// </summary>
    [ComVisible(false), ComEventInterface(typeof(_GFeatureClassEvents), typeof(_GFeatureClassEvents_EventProvider)), TypeLibType(TypeLibTypeFlags.FHidden)]
    public interface _GFeatureClassEvents_Event
    {
    }

    /// <summary>
    /// GPersistMgr inherits this interface, and GPersistMgrClass implements it while naming
    /// _GPersistMgrEvents in ComSourceInterfaces.
    /// </summary>
    [ComVisible(false), ComEventInterface(typeof(_GPersistMgrEvents), typeof(_GPersistMgrEvents_EventProvider)), TypeLibType(TypeLibTypeFlags.FHidden)]
    public interface _GPersistMgrEvents_Event
    {
    }
}
