namespace Pelrenor.GeoMedia.GMEventControlLib
{
    using System.Runtime.InteropServices;

    // Creatable interface of EventControlClass, in the form of the generated declarations.
    [ComImport]
    [Guid("2635E9FD-96C9-11CF-8638-08003601B01F")]
    [CoClass(typeof(EventControlClass))]
    public interface EventControl : _DGMEventControl, _DGMEventControlEvents_Event
    {
    }

    // Event interface of _DGMEventControlEvents; no file here subscribes through it (the ActiveX
    // wrapper in 009 sinks _DGMEventControlEvents itself), so it declares no events.
    [ComVisible(false)]
    [TypeLibType(TypeLibTypeFlags.FHidden)]
    public interface _DGMEventControlEvents_Event
    {
    }
}
