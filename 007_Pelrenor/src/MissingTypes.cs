// Declarations of types that this library's generated files name but no file of the library holds.
// Written in the form of the generated declarations beside them (GUIDs of new types invented), holding
// only the members that the project's files use.
namespace Pelrenor.GeoMedia.PCSS
{
    using System;
    using System.Runtime.InteropServices;
    using System.Runtime.CompilerServices;

    /// <summary>
    /// Casting a COM object to this interface makes the runtime query the object for this GUID.
    /// With no members declared, the cast only checks that the object supports it, and the
    /// reference can then be held or passed on.
    /// </summary>
    [ComImport, Guid("B41EFEA8-0A95-48DC-8754-739431760A84")]
    [TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    public interface BursaWolf
    {
    }

    [ComImport, Guid("391BEF9A-5968-402E-841B-B46277D09CFF")]
    [TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    public interface ComplexPolynomial
    {
    }

    /// <summary>
    /// With CoClass, C# lets new CoordSystem() stand for creating CoordSystemClass and returning it
    /// as this interface. Members declared on DGMCoordSystem are reached by querying for that base
    /// interface's GUID, not through this one.
    /// </summary>
    [ComImport, Guid("2FAC6087-9F02-495B-B8BB-CA2826BF6860")]
    [CoClass(typeof(CoordSystemClass))]
    public interface CoordSystem : DGMCoordSystem
    {
    }

    [ComImport, Guid("22E0635A-8B3C-4134-86C1-6DD07CE25E79")]
    [CoClass(typeof(CoordSystemsMgrClass))]
    public interface CoordSystemsMgr : DGMCoordSystemsMgr
    {
    }

    /// <summary>
    /// With no InterfaceType attribute, the runtime treats this interface as dual. FDual and
    /// FDispatchable only record type-library flags and do not change how calls are made.
    /// </summary>
    [ComImport, Guid("0173E77D-DA7F-4BAB-A99C-A491201FF11C")]
    [TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    public interface DGMCoordSystemsMgr
    {
    }

    [ComImport, Guid("026EEFCA-1BAF-4AC7-8CB4-CF2DE9D4D19E")]
    [TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    public interface IGMUnitFormatSpec
    {
    }

    [ComImport, Guid("F8BE2D54-DF19-4DC4-94AF-BDDC7FE05787")]
    [CoClass(typeof(LeastSquaresClass))]
    public interface LeastSquares : Pelrenor.GeoMedia.PCSS.DGMLeastSquares
    {
    }

    [ComImport, Guid("59FCAD4E-6398-47F3-9817-19BB05A50DBE")]
    [TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    public interface MultipleRegression
    {
    }

    [ComImport, Guid("1819D97E-C33D-4E55-99EF-BFBF6FD2DF5E")]
    [TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    public interface Observation
    {
    }

    [ComImport, Guid("25DCF8E3-CE62-4D59-9059-9E7C378F0423")]
    [CoClass(typeof(ObservationsClass))]
    public interface Observations : Pelrenor.GeoMedia.PCSS.DGMObservations
    {
    }

    [ComImport, Guid("EC697B00-CA47-42C1-BDAB-53B4E5E7011C")]
    [TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    public interface SecondDegreePolynomial
    {
    }

    [ComImport, Guid("AEAE763E-0CD0-4551-B303-69CD67D281D6")]
    [TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    public interface SingleParameterConstraint
    {
    }

    [ComImport, Guid("ECFF8C55-9F8E-4DFB-AC03-5B6A8CF77EED")]
    [CoClass(typeof(SingleParameterConstraintsClass))]
    public interface SingleParameterConstraints : DGMSingleParameterConstraints
    {
    }

    [ComImport, Guid("3D9B9DE6-77E1-4230-AF81-7000E97DDE5C")]
    [TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    public interface StandardMolodensky
    {
    }

    [ComImport, Guid("39A6802C-48F1-4F2E-A169-2B6A5BAA07FA")]
    [TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    public interface UnitAndFormatSpec
    {
    }

    [ComImport, Guid("CF32D1F5-A7A9-4AF7-A64A-2725804530AF")]
    [CoClass(typeof(UnitsOfMeasureClass))]
    public interface UnitsOfMeasure : DGMUnitsOfMeasure
    {
    }

    /// <summary>
    /// Without CoClass, C# cannot construct this interface with new, so an instance comes only from
    /// a server call that returns it. Unlike the dual interfaces above, it carries no TypeLibType
    /// flags.
    /// </summary>
    [ComImport, Guid("2AE31261-E828-41E7-AC19-7754C619BBC4")]
    public interface GeodeticDatumStrings : IGMGeodeticDatumStrings
    {
    }

    [ComImport, Guid("6A69A323-4442-4F21-9A62-BF277D49D4F1")]
    public interface EllipsoidStrings : IGMEllipsoidStrings
    {
    }

    [ComImport, Guid("FE936267-EE32-49AE-B7FA-F5CDB19B51E8")]
    [TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    public interface IGMProjSpace2
    {
    }

    /// <summary>
    /// ComEventInterface ties this managed-only interface to the source interface
    /// UnitAndFormatSpecEvents and to its provider class, which does the connection-point hookup
    /// when handlers are added. ComVisible(false) keeps it out of what .NET exposes to COM, and it
    /// has no Guid of its own.
    /// </summary>
    [ComEventInterface(typeof(UnitAndFormatSpecEvents), typeof(UnitAndFormatSpecEvents_EventProvider))]
    [TypeLibType(TypeLibTypeFlags.FHidden)]
    [ComVisible(false)]
    public interface UnitAndFormatSpecEvents_Event
    {
    }
}
