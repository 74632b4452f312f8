// Declarations of types that this library's generated files name but no file of the library holds.
// Written in the form of the generated declarations beside them (GUIDs of new types invented), holding
// only the members that the project's files use.
namespace Pelrenor.GeoMedia.PDBPipe
{
    using System;
    using System.Runtime.InteropServices;
    using System.Runtime.CompilerServices;

    /// <summary>
    /// Because of the CoClass attribute, new CustomFieldsPipe() in C# creates a
    /// CustomFieldsPipeClass instance. Its base IGMCustomFieldsPipe declares no members, so the
    /// reference can be passed around but offers no calls of its own.
    /// </summary>
    [ComImport, Guid("5F60F291-F8FC-43BF-9AE8-28ACB49ACE6D")]
    [CoClass(typeof(CustomFieldsPipeClass))]
    public interface CustomFieldsPipe : IGMCustomFieldsPipe
    {
    }

    /// <summary>
    /// This is created the same way, through CustomFilterPipeClass, and everything callable on it
    /// comes from IGMCustomFilterPipe.
    /// </summary>
    [ComImport, Guid("64376CA7-1EE1-4123-80B1-A7B9A5CAC708")]
    [CoClass(typeof(CustomFilterPipeClass))]
    public interface CustomFilterPipe : IGMCustomFilterPipe
    {
    }

    /// <summary>
    /// new CustomFunctionsService() creates CustomFunctionsServiceClass and hands back this
    /// interface, whose calls are those of DGMCustomFunctionsService.
    /// </summary>
    [ComImport, Guid("C9809CF9-437E-422F-86D6-C904A9BF758D")]
    [CoClass(typeof(CustomFunctionsServiceClass))]
    public interface CustomFunctionsService : DGMCustomFunctionsService
    {
    }

    /// <summary>
    /// This is the memberless base of FieldDefinitions. Casting a COM object to it only checks, by
    /// QueryInterface on this GUID, that the object supports it.
    /// </summary>
    [ComImport, Guid("84C79E4D-663B-438F-A277-CF955585966D")]
    [TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    public interface DGMFieldDefinitions
    {
    }

    /// <summary>
    /// FunctionalAttribute extends this memberless dual interface, so a reference typed by it
    /// carries identity but no callable members.
    /// </summary>
    [ComImport, Guid("69510C29-26C9-413B-ADAE-600EDA50C403")]
    [TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    public interface DGMFunctionalAttribute
    {
    }

    /// <summary>
    /// This is the memberless base of FunctionalAttributes.
    /// </summary>
    [ComImport, Guid("58F3C96E-7F4E-4A76-83F0-403477D6921D")]
    [TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    public interface DGMFunctionalAttributes
    {
    }

    /// <summary>
    /// This is the memberless base of FunctionalAttributesPipe.
    /// </summary>
    [ComImport, Guid("4611B57C-2B11-464E-9DF6-BDBEFEBC8A25")]
    [TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    public interface DGMFunctionalAttributesPipe
    {
    }

    /// <summary>
    /// This is the memberless base of HashArray.
    /// </summary>
    [ComImport, Guid("9B7ECF4F-E8BE-4526-9AC9-EC2CB3FD9BB1")]
    [TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    public interface DGMHashArray
    {
    }

    /// <summary>
    /// It has no CoClass attribute, so new cannot create it, and a reference comes only from
    /// casting an object that some other call returns.
    /// </summary>
    [ComImport, Guid("FAE850BC-C19E-4D16-91CB-1C6330F0D5DF")]
    [TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    public interface DGMIndexCachePipe
    {
    }

    /// <summary>
    /// Like the interface above, it has no CoClass and no members, so it serves only as a type to
    /// cast to or pass along.
    /// </summary>
    [ComImport, Guid("40E6A229-01A7-4031-BABE-3EEAB84CC4C9")]
    [TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    public interface DGMPDOConnection
    {
    }

    /// <summary>
    /// This is the memberless base of SchemaProjectPipe.
    /// </summary>
    [ComImport, Guid("D06011A3-A9FB-4AF4-BFE4-980A7CCCAB8A")]
    [TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    public interface DGMSchemaProjectPipe
    {
    }

    /// <summary>
    /// This is the memberless base of SchemaProjectionPipe.
    /// </summary>
    [ComImport, Guid("3A959029-7006-49F1-8A42-7C58FF00397C")]
    [TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    public interface DGMSchemaProjectionPipe
    {
    }

    /// <summary>
    /// It has no CoClass, so an ExtendedPropertySet is obtained from another call rather than
    /// created. Its properties are read and written by name through GetValue and SetValue.
    /// </summary>
    [ComImport, Guid("8AAB7F80-F9DF-4A8C-8BB8-A864657A1598")]
    [TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    public interface ExtendedPropertySet
    {
        /// <summary>
        /// The name crosses as a BSTR and the result is marshaled from a VARIANT into object, so
        /// the caller must test or cast its runtime type.
        /// </summary>
        [DispId(1610743808)]
        [return: MarshalAs(UnmanagedType.Struct)]
        object GetValue([In, MarshalAs(UnmanagedType.BStr)] string PropertyName);

        /// <summary>
        /// Value crosses as a VARIANT, so a boxed number, a string or a COM object all fit. Its
        /// DispId is one above GetValue's, which keeps the pair in declaration order on the
        /// IDispatch side.
        /// </summary>
        [DispId(1610743809)]
        int SetValue([In, MarshalAs(UnmanagedType.BStr)] string PropertyName, [In, MarshalAs(UnmanagedType.Struct)] object Value);
    }

    /// <summary>
    /// This is a dispatch-only source interface, so the object raises events by IDispatch Invoke
    /// with the DispId, and a sink must answer DispId 1 with Change.
    /// </summary>
    [ComImport, Guid("3A15CDA0-440A-11D1-9811-0060972D9DB7")]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    [TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDispatchable)]
    public interface ExtendedPropertySetEvents
    {
        /// <summary>
        /// changeType is a 16-bit code whose values are not named here, and propertyValue arrives
        /// as a VARIANT.
        /// </summary>
        [DispId(1)]
        void Change([In, MarshalAs(UnmanagedType.BStr)] string propertyName, [In, MarshalAs(UnmanagedType.Struct)] object propertyValue, [In] short changeType);
    }

    /// <summary>
    /// It takes Change's parameters in the same order, so a handler of this type could forward a
    /// Change call unchanged. ComVisible false keeps it out of COM.
    /// </summary>
    [ComVisible(false)]
    public delegate void ExtendedPropertySetEvents_ChangeEventHandler([In, MarshalAs(UnmanagedType.BStr)] string propertyName, [In, MarshalAs(UnmanagedType.Struct)] object propertyValue, [In] short changeType);

    /// <summary>
    /// It ties ExtendedPropertySetEvents to ExtendedPropertySetEvents_EventProvider, which the
    /// runtime uses to implement add and remove for declared events. Because it declares none,
    /// callers have nothing to subscribe to.
    /// </summary>
    [ComEventInterface(typeof(ExtendedPropertySetEvents), typeof(ExtendedPropertySetEvents_EventProvider))]
    [TypeLibType(TypeLibTypeFlags.FHidden)]
    [ComVisible(false)]
    public interface ExtendedPropertySetEvents_Event
    {
    }

    /// <summary>
    /// Without a CoClass attribute, new FieldDefinition() will not compile, so an instance must
    /// come from a call that returns one.
    /// </summary>
    [ComImport, Guid("354E1B76-A127-4842-8936-C10931B24F6F")]
    public interface FieldDefinition : DGMFieldDefinition
    {
    }

    /// <summary>
    /// It is creatable through FieldDefinitionsClass, but its base DGMFieldDefinitions declares
    /// nothing, so the interface alone exposes no members.
    /// </summary>
    [ComImport, Guid("7C387CD0-5F99-4C71-9BB2-8D1688F9F195")]
    [CoClass(typeof(FieldDefinitionsClass))]
    public interface FieldDefinitions : DGMFieldDefinitions
    {
    }

    /// <summary>
    /// FunctionParameter and FunctionParameters are each created through their own class, and their
    /// members are those of _FunctionParameter and _FunctionParameters.
    /// </summary>
    [ComImport, Guid("219AAAED-1DEB-4B5E-868D-DFD67A1B0E33")]
    [CoClass(typeof(FunctionParameterClass))]
    public interface FunctionParameter : _FunctionParameter
    {
    }

    [ComImport, Guid("FE05BE74-07E2-4BA6-BED9-FBEE4833CA6E")]
    [CoClass(typeof(FunctionParametersClass))]
    public interface FunctionParameters : _FunctionParameters
    {
    }

    /// <summary>
    /// This and FunctionalAttributes below are creatable, but both rest on memberless bases.
    /// </summary>
    [ComImport, Guid("D46713E7-8071-4563-9F39-B66A5A698332")]
    [CoClass(typeof(FunctionalAttributeClass))]
    public interface FunctionalAttribute : DGMFunctionalAttribute
    {
    }

    [ComImport, Guid("437571E5-093D-4727-A02A-A113AA5A1E7F")]
    [CoClass(typeof(FunctionalAttributesClass))]
    public interface FunctionalAttributes : DGMFunctionalAttributes
    {
    }

    [ComImport, Guid("7DF973D7-BBDE-497C-B7DD-0D0E807E2B9E")]
    [CoClass(typeof(FunctionalAttributesPipeClass))]
    public interface FunctionalAttributesPipe : DGMFunctionalAttributesPipe
    {
    }

    /// <summary>
    /// A GMProperties reference is both an IGMProperties and an ExtendedPropertySetEvents_Event.
    /// Since the latter is empty, property changes cannot be observed through this interface.
    /// </summary>
    [ComImport, Guid("A2646DDC-2E6D-4A02-BD6D-A5B827104CE5")]
    [CoClass(typeof(GMPropertiesClass))]
    public interface GMProperties : IGMProperties, ExtendedPropertySetEvents_Event
    {
    }

    /// <summary>
    /// The property object that IGMProperties.Append takes and Remove hands back. The chart command
    /// creates it through PClient's GMProperty (same GUID), which carries Name and Value.
    /// </summary>
    [ComImport, Guid("8E1B6C52-3C0F-4D7A-9B6E-2F4A1C7D9E30")]
    [TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    public interface GMProperty
    {
    }

    /// <summary>
    /// _GMRecordsetsEvents_Event declares no events, so the BeforeAppend veto on
    /// _GMRecordsetsEvents cannot be hooked through a GMRecordsets reference.
    /// </summary>
    [ComImport, Guid("E93EEE2D-65A0-481F-A835-3172AE76BDB0")]
    [CoClass(typeof(GMRecordsetsClass))]
    public interface GMRecordsets : _GMRecordsets, _GMRecordsetsEvents_Event
    {
    }

    /// <summary>
    /// This and the other function packages below share IGMCustomFunctionPackage, so code can hold
    /// any of them by that one type, and only the CoClass decides which class new creates.
    /// </summary>
    [ComImport, Guid("F84AA429-EA94-46B8-A34C-B62A298C1504")]
    [CoClass(typeof(GeometryFunctionsClass))]
    public interface GeometryFunctions : IGMCustomFunctionPackage
    {
    }

    [ComImport, Guid("E1647DDC-216A-4F0F-AEB0-D6C18C845FF7")]
    [CoClass(typeof(HashArrayClass))]
    public interface HashArray : DGMHashArray
    {
    }

    /// <summary>
    /// This dual interface is memberless, and CustomFieldsPipe extends it.
    /// </summary>
    [ComImport, Guid("7338E2A3-4369-4F16-A0D9-B4C49F7F85B6")]
    [TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    public interface IGMCustomFieldsPipe
    {
    }

    [ComImport, Guid("CD22E3EC-416D-42B2-A1E0-A68786A2498B")]
    [CoClass(typeof(InMemoryRecordsetClass))]
    public interface InMemoryRecordset : IInMemoryRecordset
    {
    }

    /// <summary>
    /// LocateFilterService, SpatialFilterService and ValueListFilterService each have their own
    /// service interface, while their matching wrappers all share IGMCustomPipeWrapper.
    /// </summary>
    [ComImport, Guid("101C71E1-AAE4-4094-85BB-A72B0DAB1197")]
    [CoClass(typeof(LocateFilterServiceClass))]
    public interface LocateFilterService : ILocateFilterService
    {
    }

    /// <summary>
    /// Because the wrapper interface is shared, a wrapper reference does not reveal whether it
    /// wraps a locate, spatial or value-list filter.
    /// </summary>
    [ComImport, Guid("170A9249-BE95-47C0-AD76-5EC15508C513")]
    [CoClass(typeof(LocateFilterWrapperClass))]
    public interface LocateFilterWrapper : IGMCustomPipeWrapper
    {
    }

    [ComImport, Guid("B1DD8790-B715-4116-81D1-81897F72FD7B")]
    [CoClass(typeof(LogicalFunctionsClass))]
    public interface LogicalFunctions : IGMCustomFunctionPackage
    {
    }

    [ComImport, Guid("47FB9938-5203-42BB-9EEB-1E86BD9597D4")]
    [CoClass(typeof(MathFunctionsClass))]
    public interface MathFunctions : IGMCustomFunctionPackage
    {
    }

    [ComImport, Guid("7E77D483-EFBA-4C0C-92F8-16D1D52F7946")]
    [CoClass(typeof(MiscFunctionsClass))]
    public interface MiscFunctions : IGMCustomFunctionPackage
    {
    }

    [ComImport, Guid("EAF6A736-EF37-4DA5-8D57-06A40EE486B0")]
    [CoClass(typeof(QueriesClass))]
    public interface Queries : _DGMQueries
    {
    }

    /// <summary>
    /// Query and QueryFolder have no CoClass, unlike Queries and QueryFolders, so single items come
    /// from calls rather than from new.
    /// </summary>
    [ComImport, Guid("D53F3B93-C190-480D-B804-622E78C78AA5")]
    [TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    public interface Query
    {
    }

    [ComImport, Guid("09443405-1954-40B8-91A3-0EAF2E7BB34D")]
    [TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    public interface QueryFolder
    {
    }

    [ComImport, Guid("947999B3-D013-4240-8270-9F84102FB4BF")]
    [CoClass(typeof(QueryFoldersClass))]
    public interface QueryFolders : _DGMQueryFolders
    {
    }

    [ComImport, Guid("575A0B8A-BE58-49F8-8BF2-57C3DECB65CE")]
    [CoClass(typeof(SchemaProjectPipeClass))]
    public interface SchemaProjectPipe : DGMSchemaProjectPipe
    {
    }

    [ComImport, Guid("FEB1080C-22F0-4A04-B66E-740E398F7933")]
    [CoClass(typeof(SchemaProjectionPipeClass))]
    public interface SchemaProjectionPipe : DGMSchemaProjectionPipe
    {
    }

    /// <summary>
    /// SortKey has no CoClass, while SortKeys below is creatable and implements
    /// _DGMSortCriteriaColl.
    /// </summary>
    [ComImport, Guid("22A3E33F-40DC-433B-96F4-19CE4AC33730")]
    [TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    public interface SortKey
    {
    }

    [ComImport, Guid("18B58D1E-8AAB-43D3-B1E8-60D5D54F0E60")]
    [CoClass(typeof(SortKeysClass))]
    public interface SortKeys : _DGMSortCriteriaColl
    {
    }

    [ComImport, Guid("EEE90DDA-AA79-44C0-82E7-0D6D1B41D5FD")]
    [CoClass(typeof(SpatialFilterServiceClass))]
    public interface SpatialFilterService : ISpatialFilterService
    {
    }

    [ComImport, Guid("9FDA31A1-6C64-4BE2-BDBB-A166882D49D2")]
    [CoClass(typeof(SpatialFilterWrapperClass))]
    public interface SpatialFilterWrapper : IGMCustomPipeWrapper
    {
    }

    [ComImport, Guid("DC4A5CCE-998D-4FF2-A418-B67F2F843C3A")]
    [CoClass(typeof(StatisticalFunctionsClass))]
    public interface StatisticalFunctions : IGMCustomFunctionPackage
    {
    }

    [ComImport, Guid("CFDF0591-CA50-463B-883E-5F012A6B3FEF")]
    [CoClass(typeof(TextFunctionsClass))]
    public interface TextFunctions : IGMCustomFunctionPackage
    {
    }

    [ComImport, Guid("45C78447-1E9A-408E-8705-8DF47D0E9C86")]
    [CoClass(typeof(TraversalExtensionClass))]
    public interface TraversalExtension : _TraversalExtension
    {
    }

    /// <summary>
    /// This is a separate coclass from TraversalExtension. Its base _TraversalExtensionInit is
    /// memberless, so it adds no calls of its own.
    /// </summary>
    [ComImport, Guid("69B7B370-6C38-41C5-9D68-AEB5B749BFF8")]
    [CoClass(typeof(TraversalExtensionInitClass))]
    public interface TraversalExtensionInit : _TraversalExtensionInit
    {
    }

    /// <summary>
    /// The calls of ValueListFilterPipe come from _DGMValueListFilter.
    /// </summary>
    [ComImport, Guid("F31DBA56-C0A2-48B3-96F0-E488771C4BE1")]
    [CoClass(typeof(ValueListFilterPipeClass))]
    public interface ValueListFilterPipe : _DGMValueListFilter
    {
    }

    [ComImport, Guid("ECDAEC88-E219-4827-829B-539263C3697F")]
    [CoClass(typeof(ValueListFilterServiceClass))]
    public interface ValueListFilterService : IValueListFilterService
    {
    }

    [ComImport, Guid("0F131815-A21E-4C73-AB81-06CD8979590C")]
    [CoClass(typeof(ValueListFilterWrapperClass))]
    public interface ValueListFilterWrapper : IGMCustomPipeWrapper
    {
    }

    /// <summary>
    /// It links _GMRecordsetsEvents to its provider type but declares none of the four events, so
    /// the four _GMRecordsetsEvents handler delegates have no event here to attach to.
    /// </summary>
    [ComEventInterface(typeof(_GMRecordsetsEvents), typeof(_GMRecordsetsEvents_EventProvider))]
    [TypeLibType(TypeLibTypeFlags.FHidden)]
    [ComVisible(false)]
    public interface _GMRecordsetsEvents_Event
    {
    }

    /// <summary>
    /// It likewise declares no RecordProcessed event, so a handler attached through it cannot set
    /// the cancel flag of _IndexCachePipeEvents.
    /// </summary>
    [ComEventInterface(typeof(_IndexCachePipeEvents), typeof(_IndexCachePipeEvents_EventProvider))]
    [TypeLibType(TypeLibTypeFlags.FHidden)]
    [ComVisible(false)]
    public interface _IndexCachePipeEvents_Event
    {
    }

    /// <summary>
    /// This is the memberless dual base of TraversalExtensionInit.
    /// </summary>
    [ComImport, Guid("CFDD15F2-1451-4720-9680-9036E5E2EFE1")]
    [TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    public interface _TraversalExtensionInit
    {
    }
}
