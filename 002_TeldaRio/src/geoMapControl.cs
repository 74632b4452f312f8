namespace TeldaRio
{
    using System.Runtime.InteropServices;

    // Creatable interface of geoMapControlClass, in the form of the generated declarations.
    [ComImport, Guid("f9e675a5-33f4-4002-a119-0a882a66b922"), CoClass(typeof(geoMapControlClass))]
    public interface geoMapControl : _geoMapControl, __geoMapControl_Event
    {
    }

    // Event interface of __geoMapControl. __geoMapControl_EventProvider supplies its add_/remove_
    // methods by name; no file here subscribes through it, so it declares no events.
    [ComVisible(false), ComEventInterface(typeof(__geoMapControl), typeof(__geoMapControl_EventProvider)), TypeLibType(TypeLibTypeFlags.FHidden)]
    public interface __geoMapControl_Event
    {
    }
}
