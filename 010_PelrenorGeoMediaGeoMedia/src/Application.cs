namespace Pelrenor.GeoMedia.GeoMedia
{
    using System.Runtime.InteropServices;

    // Creatable interface of ApplicationClass, in the form of the generated declarations.
    [ComImport]
    [Guid("D8172C2C-6296-11D1-BC6B-080036D10B03")]
    [CoClass(typeof(ApplicationClass))]
    public interface Application : DGMApplication, IGMApplicationEvents_Event
    {
    }

    // Event interface of IGMApplicationEvents. IGMApplicationEvents_EventProvider supplies its
    // add_/remove_ methods by name; no file here subscribes through it, so it declares no events.
    [ComVisible(false)]
    [ComEventInterface(typeof(IGMApplicationEvents), typeof(IGMApplicationEvents_EventProvider))]
    [TypeLibType(TypeLibTypeFlags.FHidden)]
    public interface IGMApplicationEvents_Event
    {
    }
}
