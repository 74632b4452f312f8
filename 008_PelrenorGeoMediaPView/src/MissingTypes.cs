// Declarations of types that this library's generated files name but no file of the library holds.
// Written in the form of the generated declarations beside them (GUIDs of new types invented), holding
// only the members that the project's files use.
namespace Pelrenor.GeoMedia.PView
{
    using System;
    using System.Runtime.InteropServices;
    using System.Runtime.CompilerServices;

    [ComImport, Guid("ADB18B3F-6F6F-4BA2-B386-D5EE75C9C5E1")]
    [TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    public interface AnimationProperty
    {
    }

    /// <summary>
    /// ColorScheme can be used wherever its base interface is expected. Because it has no CoClass,
    /// it cannot be created with new, and references come only from server calls.
    /// </summary>
    [ComImport, Guid("9DFEAA97-EBD4-4363-BFB5-B636DA0800AA")]
    public interface ColorScheme : _DGMColorScheme
    {
    }

    /// <summary>
    /// Creating DisplayedObjects with new instantiates DisplayedObjectsClass and casts the result
    /// to this interface. That cast fails if the created object does not answer to this GUID.
    /// </summary>
    [ComImport, Guid("8CF3A07B-9014-4D56-BDDB-9DCBC842D5AF")]
    [CoClass(typeof(DisplayedObjectsClass))]
    public interface DisplayedObjects : _DGMDisplayedObjects
    {
    }

    [ComImport, Guid("76AAF049-7CE8-4CD5-B2E5-373ED3B65719")]
    [CoClass(typeof(HandleStyleClass))]
    public interface HandleStyle : _DGMHandleStyle
    {
    }

    /// <summary>
    /// Adding a handler to an event declared through this interface goes through the provider class
    /// named here, which subscribes to IGMLegendEntryEvents on the COM object. With no events
    /// declared, nothing can be subscribed through it.
    /// </summary>
    [ComEventInterface(typeof(IGMLegendEntryEvents), typeof(IGMLegendEntryEvents_EventProvider))]
    [TypeLibType(TypeLibTypeFlags.FHidden)]
    [ComVisible(false)]
    public interface IGMLegendEntryEvents_Event
    {
    }

    /// <summary>
    /// The Guid on the enum does not affect marshaling, because the value crosses COM as its
    /// underlying 32-bit integer.
    /// </summary>
    [Guid("E2B7C4D9-3A61-4F0E-9B85-7D1C26A4F903")]
    public enum JustificationConstants
    {
        /// <summary>
        /// Being 0, this member is also the value of default(JustificationConstants) and of any
        /// zero-initialized field of this type.
        /// </summary>
        gm3mCenterCenter = 0
    }

    /// <summary>
    /// Legend joins a COM interface with _ILegendEvents_Event. That base carries no
    /// ComEventInterface attribute, so no event provider is attached through it.
    /// </summary>
    [ComImport, Guid("FEEC95D3-3073-4155-96D7-4F08CB67D165")]
    [CoClass(typeof(LegendClass))]
    public interface Legend : _DGMLegend, _ILegendEvents_Event
    {
    }

    [ComImport, Guid("1F9727E4-C0D7-4A7E-8E87-0F048C5887E9")]
    [CoClass(typeof(LegendEntriesClass))]
    public interface LegendEntries : _DGMLegendEntries, IGMLegendEntryEvents_Event
    {
    }

    [ComImport, Guid("B9673BF3-871F-4A7F-B540-97A8A6AA0DFF")]
    [CoClass(typeof(LegendEntryClass))]
    public interface LegendEntry : _DGMLegendEntry
    {
    }

    /// <summary>
    /// Point mode that RenderStyleService.AdjustScaleAndSize takes; no file here names its values.
    /// </summary>
    [Guid("B684E6BB-F669-43ED-92BD-E3A72B365BB0")]
    public enum PointModeConstants
    {
    }

    [ComImport, Guid("15FDF6D7-1FA2-4B0C-B1F5-0CC1A8818928")]
    [CoClass(typeof(RenderStyleServiceClass))]
    public interface RenderStyleService : _DGMRenderStyleService
    {
    }

    [ComImport, Guid("591BB1D6-5FF0-4219-AB16-31B12CC12CB8")]
    [CoClass(typeof(SimpleDashedStyleClass))]
    public interface SimpleDashedStyle : _DGMSimpleDashedStyle
    {
    }

    [ComImport, Guid("2ECECCB0-AFC3-48E7-B845-895EF89E210C")]
    [CoClass(typeof(SimpleSolidFillClass))]
    public interface SimpleSolidFill : _DGMSimpleSolidFill
    {
    }

    [ComImport, Guid("C3F5F147-F3C4-4F4E-BD70-69F8B8AEC422")]
    [CoClass(typeof(SimpleSolidLineClass))]
    public interface SimpleSolidLine : _DGMSimpleSolidLine
    {
    }

    [ComImport, Guid("01D262E7-37D3-44AA-B4BD-CE806BB5544F")]
    [CoClass(typeof(SimplifyClass))]
    public interface Simplify : ISimplify
    {
    }

    [ComImport, Guid("5F0C717D-737F-482B-8F50-7D4754C536AC")]
    [CoClass(typeof(StyleCreationDialogClass))]
    public interface StyleCreationDialog : _DGMStyleCreationDialog
    {
    }

    /// <summary>
    /// StyleDefinition combines the COM interface _StyleDefinition with
    /// _StyleDefinitionEvents_Event. The ComEventInterface attribute on that event interface routes
    /// handler registration to _StyleDefinitionEvents_EventProvider.
    /// </summary>
    [ComImport, Guid("83AD1433-0F0A-4AA5-93B3-BC5934B29CC9")]
    [CoClass(typeof(StyleDefinitionClass))]
    public interface StyleDefinition : _StyleDefinition, _StyleDefinitionEvents_Event
    {
    }

    [ComImport, Guid("9A00432F-E0E3-4B71-ADEF-EFE0320F3ADA")]
    [CoClass(typeof(StyleDefinitionsClass))]
    public interface StyleDefinitions : _StyleDefinitions
    {
    }

    [ComImport, Guid("5B43E2B9-C741-46A8-AFDB-43E179823148")]
    [TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    public interface StyleFolder
    {
    }

    [ComImport, Guid("13ED2969-9A47-4D3C-AADF-D8B15EFE0E4C")]
    [CoClass(typeof(StyleFoldersClass))]
    public interface StyleFolders : IStyleFolders
    {
    }

    [ComImport, Guid("F440565B-9FB6-428F-BE64-2E218BF63D0E")]
    [CoClass(typeof(StylePropertiesClass))]
    public interface StyleProperties : _StyleProperties
    {
    }

    /// <summary>
    /// One named property of a style definition (StyleProperties.Add / Item); Value is the setting.
    /// </summary>
    [ComImport, Guid("48359504-0530-4A34-AD2D-992FEF26D000")]
    [TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    public interface StyleProperty
    {
        /// <summary>
        /// DispId 0 is the COM default member, so late-bound callers that read or assign the object
        /// itself reach Value. Because the interface is dual, the getter and then the setter fill
        /// the first two vtable slots after IDispatch, and reordering them would call the wrong
        /// server method. MarshalAs Struct passes the object as a VARIANT, so strings and numbers
        /// map to the matching VARIANT types and null maps to an empty VARIANT.
        /// </summary>
        [DispId(0)]
        object Value { [return: MarshalAs(UnmanagedType.Struct)] get; [param: In, MarshalAs(UnmanagedType.Struct)] set; }
    }

    [ComImport, Guid("AF6D7D4D-0BD5-4CE2-8A49-F2A20E5CE732")]
    [CoClass(typeof(StyleServiceClass))]
    public interface StyleService : IStyleService
    {
    }

    [ComImport, Guid("D1C6006C-574A-4E6B-8D69-3AE1B92D13EF")]
    [CoClass(typeof(StylesClass))]
    public interface Styles : IStyles
    {
    }

    [ComImport, Guid("7DA1FE6C-84F5-4E07-B464-1147BE54EC22")]
    [CoClass(typeof(SymbolFilePropertiesClass))]
    public interface SymbolFileProperties : DGMSymbolFileProperties
    {
    }

    [ComImport, Guid("139AF437-B43B-48C1-BD32-4458C4D2E2C2")]
    [CoClass(typeof(SymbolFileServiceClass))]
    public interface SymbolFileService : _DGMSymbolFileService
    {
    }

    [ComImport, Guid("2E99A8B7-A166-4B51-A4C0-41B3EBB5BFE0")]
    [CoClass(typeof(SymbolFontStyleClass))]
    public interface SymbolFontStyle : _DGMSymbolFontStyle
    {
    }

    [ComImport, Guid("6FA7BA61-5A52-4DF0-804C-F6B40CC3EAF6")]
    [CoClass(typeof(SymbolNamesClass))]
    public interface SymbolNames : _DGMSymbolNames
    {
    }

    [ComImport, Guid("74264A78-3A66-4408-B064-D1A0DF5614E8")]
    [CoClass(typeof(TextStyleClass))]
    public interface TextStyle : _DGMTextStyle
    {
    }

    [ComImport, Guid("97F704C8-DE41-4BF8-9FFB-4E7014AB493E")]
    [CoClass(typeof(ThematicClassificationServiceClass))]
    public interface ThematicClassificationService : _DGMThematicClassificationService
    {
    }

    /// <summary>
    /// The base interface comes from the PDBPipe namespace, so casting a ViewFunctions reference to
    /// it queries the object for that interface's GUID.
    /// </summary>
    [ComImport, Guid("0B2F1A25-3872-4538-A527-32F344ACFA85")]
    [CoClass(typeof(ViewFunctionsClass))]
    public interface ViewFunctions : Pelrenor.GeoMedia.PDBPipe.IGMCustomFunctionPackage
    {
    }

    /// <summary>
    /// This interface has no Guid, ComImport or ComEventInterface attribute, so it exists only on
    /// the .NET side, as a base type for Legend.
    /// </summary>
    [TypeLibType(TypeLibTypeFlags.FHidden)]
    [ComVisible(false)]
    public interface _ILegendEvents_Event
    {
    }

    [ComEventInterface(typeof(_StyleDefinitionEvents), typeof(_StyleDefinitionEvents_EventProvider))]
    [TypeLibType(TypeLibTypeFlags.FHidden)]
    [ComVisible(false)]
    public interface _StyleDefinitionEvents_Event
    {
    }

    /// <summary>
    /// Like ColorScheme, this interface cannot be constructed with new. A reference arrives from a
    /// server call and is narrowed to it by a cast that queries the object for this GUID.
    /// </summary>
    [ComImport, Guid("228F0585-9EC6-11CF-9E47-08003601E012")]
    public interface LocatedObjectsCollection : DGMLocatedObjectsCollection
    {
    }
}
