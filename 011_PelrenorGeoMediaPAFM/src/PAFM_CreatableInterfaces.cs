/*
 * Declares the creatable PAFM interfaces, so C# code can write new GFeature() and get an instance
 * of the coclass named in [CoClass], typed as that interface. Each interface repeats the IID of
 * the default interface it extends, and casts to it query the COM object for that IID. Four of
 * them, for the role, attribute and feature classes and the persist manager, also extend an event
 * interface, which ties their coclass's source interface into the same type. _GExtensions closes
 * the file as the one default interface declared here.
 */
namespace Pelrenor.GeoMedia.PAFM
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    // Creatable interfaces of the PAFM coclasses, in the form of the generated declarations: each
    // carries the IID of its class's default interface and [CoClass] of the class.

    [ComImport, Guid("8E1761A3-74D8-11D3-8480-0050040CD125"), CoClass(typeof(GAssociationRoleClass_2))]
    public interface GAssociationRole : _GAssociationRole
    {
    }

    /// <summary>
    /// This interface is named GAssociationRoleClass and creates GAssociationRoleClassClass, while
    /// GAssociationRole above creates GAssociationRoleClass_2, so keep the two coclass names apart.
    /// </summary>
    [ComImport, Guid("DF466828-41D3-11D3-8213-000000000000"), CoClass(typeof(GAssociationRoleClassClass))]
    public interface GAssociationRoleClass : _GAssociationRoleClass, _GAssociationRoleClassEvents_Event
    {
    }

    /// <summary>
    /// Collection wrappers like this one extend an underscore interface that inherits IEnumerable,
    /// so their instances can be walked with foreach.
    /// </summary>
    [ComImport, Guid("76B6A650-8C3F-11D3-848B-0050040CD125"), CoClass(typeof(GAssociationRoleClassesClass))]
    public interface GAssociationRoleClasses : _GAssociationRoleClasses
    {
    }

    [ComImport, Guid("476D6B70-CC45-11D4-849A-0050040CD125"), CoClass(typeof(GAssociationRolesClass))]
    public interface GAssociationRoles : _GAssociationRoles
    {
    }

    [ComImport, Guid("5A68AC8C-74BF-11D3-8480-0050040CD125"), CoClass(typeof(GAttributeClass_2))]
    public interface GAttribute : _GAttribute
    {
    }

    /// <summary>
    /// The split is the same as for association roles: GAttribute creates GAttributeClass_2, while
    /// this interface creates GAttributeClassClass and also carries the attribute-class event
    /// interface.
    /// </summary>
    [ComImport, Guid("DF466826-41D3-11D3-8213-000000000000"), CoClass(typeof(GAttributeClassClass))]
    public interface GAttributeClass : _GAttributeClass, _GAttributeClassEvents_Event
    {
    }

    [ComImport, Guid("8E176179-74D8-11D3-8480-0050040CD125"), CoClass(typeof(GAttributeClassesClass))]
    public interface GAttributeClasses : _GAttributeClasses
    {
    }

    [ComImport, Guid("267CD4EA-CC3C-11D4-849A-0050040CD125"), CoClass(typeof(GAttributesClass))]
    public interface GAttributes : _GAttributes
    {
    }

    [ComImport, Guid("097133C8-9D72-11D5-9283-0000E22B9EF0"), CoClass(typeof(GClassObjectsClass))]
    public interface GClassObjects : DGMClassObjects
    {
    }

    [ComImport, Guid("097133C7-9D72-11D5-9283-0000E22B9EF0"), CoClass(typeof(GDefinitionControlClass))]
    public interface GDefinitionControl : DGMDefinitionControl
    {
    }

    [ComImport, Guid("6A6D9356-1180-45C7-9564-E3D1E1CEA25C"), CoClass(typeof(GExtensionsClass))]
    public interface GExtensions : _GExtensions
    {
    }

    /// <summary>
    /// GFeature creates GFeatureClass_2, because the name GFeatureClass belongs to the
    /// feature-class interface just below, whose coclass is GFeatureClassClass.
    /// </summary>
    [ComImport, Guid("8E176180-74D8-11D3-8480-0050040CD125"), CoClass(typeof(GFeatureClass_2))]
    public interface GFeature : _GFeature
    {
    }

    /// <summary>
    /// Through _GFeatureClassEvents_Event, this type is tied by that interface's ComEventInterface
    /// attribute to _GFeatureClassEvents and its event provider.
    /// </summary>
    [ComImport, Guid("8E176178-74D8-11D3-8480-0050040CD125"), CoClass(typeof(GFeatureClassClass))]
    public interface GFeatureClass : _GFeatureClass, _GFeatureClassEvents_Event
    {
    }

    [ComImport, Guid("8E176181-74D8-11D3-8480-0050040CD125"), CoClass(typeof(GFeatureClassesClass))]
    public interface GFeatureClasses : _GFeatureClasses
    {
    }

    [ComImport, Guid("114F668C-6906-47C0-8A82-9613D14226A5"), CoClass(typeof(GInheritanceClass))]
    public interface GInheritance : _GInheritance
    {
    }

    [ComImport, Guid("DCCEA924-53DF-4D11-8016-79ADE8F069F1"), CoClass(typeof(GInheritancesClass))]
    public interface GInheritances : _GInheritances
    {
    }

    /// <summary>
    /// GOperation, and GRule further down, follow the same _2 coclass pattern as GFeature and
    /// GAttribute.
    /// </summary>
    [ComImport, Guid("8E1761A7-74D8-11D3-8480-0050040CD125"), CoClass(typeof(GOperationClass_2))]
    public interface GOperation : _GOperation
    {
    }

    [ComImport, Guid("DF466829-41D3-11D3-8213-000000000000"), CoClass(typeof(GOperationClassClass))]
    public interface GOperationClass : _GOperationClass
    {
    }

    [ComImport, Guid("8E1761A5-74D8-11D3-8480-0050040CD125"), CoClass(typeof(GOperationClassesClass))]
    public interface GOperationClasses : _GOperationClasses
    {
    }

    [ComImport, Guid("267CD4EB-CC3C-11D4-849A-0050040CD125"), CoClass(typeof(GOperationsClass))]
    public interface GOperations : _GOperations
    {
    }

    /// <summary>
    /// GPersist is the type of pParent in GPersistMgrClass.CreatePersistInstance, where it is
    /// passed as an interface pointer.
    /// </summary>
    [ComImport, Guid("097133B6-9D72-11D5-9283-0000E22B9EF0"), CoClass(typeof(GPersistClass))]
    public interface GPersist : _GPersist
    {
    }

    [ComImport, Guid("097133B7-9D72-11D5-9283-0000E22B9EF0"), CoClass(typeof(GPersistDataClass))]
    public interface GPersistData : _GPersistData
    {
    }

    /// <summary>
    /// GPersistMgrClass implements this interface and names _GPersistMgrEvents in
    /// ComSourceInterfaces, so this is the creatable type for the persist manager together with its
    /// events.
    /// </summary>
    [ComImport, Guid("09713393-9D72-11D5-9283-0000E22B9EF0"), CoClass(typeof(GPersistMgrClass))]
    public interface GPersistMgr : _GPersistMgr, _GPersistMgrEvents_Event
    {
    }

    [ComImport, Guid("80BC1C07-567F-4FCB-BD02-82BFAD49B043"), CoClass(typeof(GRuleClass_2))]
    public interface GRule : _GRule
    {
    }

    /// <summary>
    /// GRuleClassClass implements this interface, and its GetRule returns a GRule.
    /// </summary>
    [ComImport, Guid("236A7778-DB7F-4348-9F41-E34D0B6A177E"), CoClass(typeof(GRuleClassClass))]
    public interface GRuleClass : _GRuleClass
    {
    }

    [ComImport, Guid("7BD1441D-9635-42BE-869A-34E182CEF8CD"), CoClass(typeof(GRuleClassesClass))]
    public interface GRuleClasses : _GRuleClasses
    {
    }

    [ComImport, Guid("1F4B8EBD-19B2-4B22-895D-091F1A9DEFAB"), CoClass(typeof(GRulesClass))]
    public interface GRules : _GRules
    {
    }

    // Default interface of GExtensionsClass, with the member that the class declares.
    [ComImport, Guid("6A6D9356-1180-45C7-9564-E3D1E1CEA25C")]
    [TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable)]
    public interface _GExtensions
    {
        /// <summary>
        /// InternalCall with MethodCodeType.Runtime leaves the body to the runtime, which forwards
        /// the call to the COM object. DispId 1 is the identifier that late-bound callers invoke.
        /// The result arrives as IDispatch, and the caller must cast it.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(1)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        object GetExtension([In, MarshalAs(UnmanagedType.BStr)] string strExtensionName);
    }
}
