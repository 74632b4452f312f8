/*
 * Declares the managed COM interop surface of an event ActiveX control that works with map views
 * from MapviewLib. EventControlClass is the creatable wrapper, and its members have no managed
 * bodies; the runtime forwards each one to the COM object. They match the dispatch interface
 * _DGMEventControl member for member by name, signature and DispId. Calls coming out of the
 * control arrive on the _DGMEventControlEvents source interface, and the delegates at the end
 * supply one handler signature per method of that interface. AddMapView and RemoveMapView pass a
 * GMMapView interface pointer, and AddMapView also passes an IDispatch event server object.
 */
namespace Pelrenor.GeoMedia.GMEventControlLib
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    using Pelrenor.GeoMedia.MapviewLib;

    
    /// <summary>
    /// ComImport with this GUID makes `new EventControlClass()` create the COM object registered
    /// under that CLSID instead of a managed instance. ClassInterfaceType.None generates no class
    /// interface, so the object is reached only through the listed interfaces. FCanCreate and
    /// FControl mark it as creatable and as an ActiveX control. The ComSourceInterfaces string is a
    /// null-separated list ending in a double null, and it names _DGMEventControlEvents as the
    /// event source.
    /// </summary>
    [Guid("2635E9FC-96C9-11CF-8638-08003601B01F")]
    [ClassInterface(ClassInterfaceType.None)]
    [TypeLibType(TypeLibTypeFlags.FCanCreate | TypeLibTypeFlags.FControl)]
    [ComSourceInterfaces("Pelrenor.GeoMedia.GMEventControlLib._DGMEventControlEvents\0\0")]
    [ComImport]
    public class EventControlClass : _DGMEventControl, EventControl, _DGMEventControlEvents_Event
    {
        /// <summary>
        /// Int property at DISPID 1, read and written through the runtime with no managed range
        /// check. Every extern member here must keep the same name and signature as its counterpart
        /// in _DGMEventControl. The class implements that interface implicitly, so a mismatch
        /// leaves the interface member unimplemented and the build fails.
        /// </summary>
        [DispId(1)]
        public virtual extern int HesitationTime { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }

        /// <summary>
        /// PreserveSig keeps the declared int as the method's own return value, so the caller
        /// receives whatever the control returns. No meaning for its values is declared alongside.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(2)]
        public virtual extern int RemoveMapView([MarshalAs(UnmanagedType.Interface)] GMMapView MapviewDispatch);

        /// <summary>
        /// The map view is marshalled as a GMMapView interface pointer, while EventServer goes
        /// across as plain IDispatch, so any COM-visible object can be passed for it.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(3)]
        public virtual extern int AddMapView([MarshalAs(UnmanagedType.Interface)] GMMapView NewMapviewDispatch, [MarshalAs(UnmanagedType.IDispatch)] object EventServer);

        /// <summary>
        /// TypeLibFunc(0x40) is the FHidden function flag, which hides this and the other
        /// underscore-prefixed members from type library browsers without affecting calls. _Mouse
        /// carries the view, an in-graphic-view flag, an ActionButtonKey int, and device and world
        /// X/Y/Z for one point. The mouse events carry the same six coordinates as WindowX/Y/Z and
        /// worldX/Y/Z.
        /// </summary>
        [DispId(4)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [TypeLibFunc(0x40)]
        public virtual extern int _Mouse([MarshalAs(UnmanagedType.IDispatch)] object pView, bool InGraphicView, int ActionButtonKey, double deviceX, double deviceY, double deviceZ, double worldX, double worldY, double worldZ);

        /// <summary>
        /// _Keyboard takes an Action int alongside KeyCode and ShiftState. The key events are
        /// separate members instead: KeyDown and KeyUp carry code and shift state, and KeyPress
        /// carries only the code.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [TypeLibFunc(0x40)]
        [DispId(5)]
        public virtual extern int _Keyboard([MarshalAs(UnmanagedType.IDispatch)] object pView, int Action, int KeyCode, int ShiftState);

        [TypeLibFunc(0x40)]
        [DispId(6)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int _LostFocus([MarshalAs(UnmanagedType.IDispatch)] object PreviousViewPointer);

        /// <summary>
        /// _GainedFocus and _LostFocus each take a single view pointer as IDispatch, the same
        /// argument shape as the GainedFocus and LostFocus events.
        /// </summary>
        [DispId(7)]
        [TypeLibFunc(0x40)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int _GainedFocus([MarshalAs(UnmanagedType.IDispatch)] object NewViewPointer);

        /// <summary>
        /// _OnSize through _Destroy identify a window by an int handle rather than a view object,
        /// as the OnSize, Move, Close and Destroy events do. _OnSize adds two ints named as changes
        /// in X and Y.
        /// </summary>
        [TypeLibFunc(0x40)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(8)]
        public virtual extern int _OnSize(int HandleToWindow, int ChangeInX, int ChangeInY);

        /// <summary>
        /// _Move passes three int window coordinates including Z, whereas _OnSize has only X and Y.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(9)]
        [TypeLibFunc(0x40)]
        public virtual extern int _Move(int HandleToWindow, int WindowX, int WindowY, int WindowZ);

        [TypeLibFunc(0x40)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(10)]
        public virtual extern int _Close(int HandleToWindow);

        [DispId(11)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [TypeLibFunc(0x40)]
        public virtual extern int _Destroy(int HandleToWindow);

        /// <summary>
        /// _WheelRotate has the nine-argument shape of _Mouse, but Key and RotationDelta take the
        /// place of the in-view flag and the button.
        /// </summary>
        [TypeLibFunc(0x40)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(12)]
        public virtual extern int _WheelRotate([MarshalAs(UnmanagedType.IDispatch)] object pView, int Key, int RotationDelta, double deviceX, double deviceY, double deviceZ, double worldX, double worldY, double worldZ);

        /// <summary>
        /// _Activate and _Deactivate both pass the view and a Minimized flag; only _Activate also
        /// passes FromClick.
        /// </summary>
        [DispId(13)]
        [TypeLibFunc(0x40)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int _Activate([MarshalAs(UnmanagedType.IDispatch)] object pView, bool FromClick, bool Minimized);

        [TypeLibFunc(0x40)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(14)]
        public virtual extern int _Deactivate([MarshalAs(UnmanagedType.IDispatch)] object pView, bool Minimized);

        /// <summary>
        /// DispId -552 is the standard DISPID_ABOUTBOX that ActiveX containers invoke to show a
        /// control's About dialog. It is the only void member here, so it gives the caller no
        /// status value.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(-552)]
        public virtual extern void AboutBox();
    }

    /// <summary>
    /// InterfaceIsIDispatch makes every call go through IDispatch::Invoke with the DispId as the
    /// member identifier. The DispIds, not declaration order, therefore select the member. The GUID
    /// must equal the native interface ID for the QueryInterface from the coclass to succeed.
    /// </summary>
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    [TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDispatchable)]
    [Guid("2635E9FD-96C9-11CF-8638-08003601B01F")]
    [ComImport]
    public interface _DGMEventControl
    {
        /// <summary>
        /// The getter and setter share DISPID 1 and differ only in the Invoke flag, property get
        /// versus property put.
        /// </summary>
        [DispId(1)]
        int HesitationTime { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }

        [DispId(2)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        int RemoveMapView([MarshalAs(UnmanagedType.Interface)] GMMapView MapviewDispatch);

        [DispId(3)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        int AddMapView([MarshalAs(UnmanagedType.Interface)] GMMapView NewMapviewDispatch, [MarshalAs(UnmanagedType.IDispatch)] object EventServer);

        /// <summary>
        /// The nine arguments are positional: the view, the flag and the button come first, then
        /// device X/Y/Z, then world X/Y/Z. Swapping the device and world groups still compiles,
        /// because all six are doubles.
        /// </summary>
        [DispId(4)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [TypeLibFunc(0x40)]
        int _Mouse([MarshalAs(UnmanagedType.IDispatch)] object pView, bool InGraphicView, int ActionButtonKey, double deviceX, double deviceY, double deviceZ, double worldX, double worldY, double worldZ);

        [TypeLibFunc(0x40)]
        [DispId(5)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        int _Keyboard([MarshalAs(UnmanagedType.IDispatch)] object pView, int Action, int KeyCode, int ShiftState);

        [TypeLibFunc(0x40)]
        [DispId(6)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        int _LostFocus([MarshalAs(UnmanagedType.IDispatch)] object PreviousViewPointer);

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [TypeLibFunc(0x40)]
        [DispId(7)]
        int _GainedFocus([MarshalAs(UnmanagedType.IDispatch)] object NewViewPointer);

        [TypeLibFunc(0x40)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(8)]
        int _OnSize(int HandleToWindow, int ChangeInX, int ChangeInY);

        [TypeLibFunc(0x40)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(9)]
        int _Move(int HandleToWindow, int WindowX, int WindowY, int WindowZ);

        [DispId(10)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [TypeLibFunc(0x40)]
        int _Close(int HandleToWindow);

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [TypeLibFunc(0x40)]
        [DispId(11)]
        int _Destroy(int HandleToWindow);

        [DispId(12)]
        [TypeLibFunc(0x40)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        int _WheelRotate([MarshalAs(UnmanagedType.IDispatch)] object pView, int Key, int RotationDelta, double deviceX, double deviceY, double deviceZ, double worldX, double worldY, double worldZ);

        [TypeLibFunc(0x40)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(13)]
        int _Activate([MarshalAs(UnmanagedType.IDispatch)] object pView, bool FromClick, bool Minimized);

        [TypeLibFunc(0x40)]
        [DispId(14)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        int _Deactivate([MarshalAs(UnmanagedType.IDispatch)] object pView, bool Minimized);

        [DispId(-552)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void AboutBox();
    }

    /// <summary>
    /// Sole member; its value 0x8000 is bit 15 alone, decimal 32768.
    /// </summary>
    public enum EventControlConstants
    {
        gmecPrecise = 0x8000
    }

    /// <summary>
    /// Outgoing interface: the control calls these methods on connected sinks. Because it is
    /// IDispatch-based, sinks are reached by DispId, and every member returns void, so a sink
    /// cannot hand a result back to the control.
    /// </summary>
    [ComImport, TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDispatchable), InterfaceType(ComInterfaceType.InterfaceIsIDispatch), Guid("2635E9FE-96C9-11CF-8638-08003601B01F")]
    public interface _DGMEventControlEvents
    {
        /// <summary>
        /// DispIds here run from 1 to 17 with no gaps. Number 6 belongs to Close, declared further
        /// down; this is harmless because dispatch finds members by DispId rather than by position.
        /// </summary>
        [DispId(1)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void LostFocus([MarshalAs(UnmanagedType.IDispatch)] object PreviousMapviewDispatch);

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(2)]
        void GainedFocus([MarshalAs(UnmanagedType.IDispatch)] object NewMapviewDispatch);

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(3)]
        void OnSize(int HandleToWindow, int ChangeInX, int ChangeInY);

        [DispId(4)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Move(int HandleToWindow, int WindowX, int WindowY, int WindowZ);

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(5)]
        void Destroy(int HandleToWindow);

        /// <summary>
        /// DblClick, MouseUp, Click, MouseMove and MouseDown share one argument list. It holds the
        /// view as IDispatch, Button and Key ints, then window X/Y/Z and world X/Y/Z doubles.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(7)]
        void DblClick([MarshalAs(UnmanagedType.IDispatch)] object MapviewDispatch, int Button, int Key, double WindowX, double WindowY, double WindowZ, double worldX, double worldY, double worldZ);

        [DispId(8)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void MouseUp([MarshalAs(UnmanagedType.IDispatch)] object MapviewDispatch, int Button, int Key, double WindowX, double WindowY, double WindowZ, double worldX, double worldY, double worldZ);

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(9)]
        void Click([MarshalAs(UnmanagedType.IDispatch)] object MapviewDispatch, int Button, int Key, double WindowX, double WindowY, double WindowZ, double worldX, double worldY, double worldZ);

        [DispId(10)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void MouseMove([MarshalAs(UnmanagedType.IDispatch)] object MapviewDispatch, int Button, int Key, double WindowX, double WindowY, double WindowZ, double worldX, double worldY, double worldZ);

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(11)]
        void MouseDown([MarshalAs(UnmanagedType.IDispatch)] object MapviewDispatch, int Button, int Key, double WindowX, double WindowY, double WindowZ, double worldX, double worldY, double worldZ);

        /// <summary>
        /// KeyUp and KeyDown carry KeyCode and ShiftState, while KeyPress below omits ShiftState.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(12)]
        void KeyUp([MarshalAs(UnmanagedType.IDispatch)] object MapviewDispatch, int KeyCode, int ShiftState);

        [DispId(13)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void KeyPress([MarshalAs(UnmanagedType.IDispatch)] object MapviewDispatch, int KeyCode);

        [DispId(14)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void KeyDown([MarshalAs(UnmanagedType.IDispatch)] object MapviewDispatch, int KeyCode, int ShiftState);

        /// <summary>
        /// Close, at DispId 6, takes the same single int handle as Destroy, at DispId 5; only the
        /// DispId tells the two calls apart on the wire.
        /// </summary>
        [DispId(6)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Close(int HandleToWindow);

        /// <summary>
        /// WheelRotate drops Button and puts RotationDelta after Key, keeping the same six
        /// coordinates as the mouse events.
        /// </summary>
        [DispId(15)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void WheelRotate([MarshalAs(UnmanagedType.IDispatch)] object MapviewDispatch, int Key, int RotationDelta, double WindowX, double WindowY, double WindowZ, double worldX, double worldY, double worldZ);

        /// <summary>
        /// Activate and Deactivate name their view parameter pView, where the other view events use
        /// MapviewDispatch; both are marshalled as IDispatch.
        /// </summary>
        [DispId(0x10)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Activate([MarshalAs(UnmanagedType.IDispatch)] object pView, bool FromClick, bool Minimized);

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(0x11)]
        void Deactivate([MarshalAs(UnmanagedType.IDispatch)] object pView, bool Minimized);
    }

    /// <summary>
    /// There is one delegate per method of _DGMEventControlEvents, seventeen in all. Each has the
    /// same parameter list and void return as the method it is named after. ComVisible(false) keeps
    /// them out of COM exposure, so they exist for managed code only.
    /// </summary>
    [ComVisible(false)]
    public delegate void _DGMEventControlEvents_ActivateEventHandler([MarshalAs(UnmanagedType.IDispatch)] object pView, bool FromClick, bool Minimized);

    [ComVisible(false)]
    public delegate void _DGMEventControlEvents_ClickEventHandler([MarshalAs(UnmanagedType.IDispatch)] object MapviewDispatch, int Button, int Key, double WindowX, double WindowY, double WindowZ, double worldX, double worldY, double worldZ);

    /// <summary>
    /// The Close and Destroy handlers each take only the int window handle.
    /// </summary>
    [ComVisible(false)]
    public delegate void _DGMEventControlEvents_CloseEventHandler(int HandleToWindow);

    [ComVisible(false)]
    public delegate void _DGMEventControlEvents_DblClickEventHandler([MarshalAs(UnmanagedType.IDispatch)] object MapviewDispatch, int Button, int Key, double WindowX, double WindowY, double WindowZ, double worldX, double worldY, double worldZ);

    [ComVisible(false)]
    public delegate void _DGMEventControlEvents_DeactivateEventHandler([MarshalAs(UnmanagedType.IDispatch)] object pView, bool Minimized);

    [ComVisible(false)]
    public delegate void _DGMEventControlEvents_DestroyEventHandler(int HandleToWindow);

    [ComVisible(false)]
    public delegate void _DGMEventControlEvents_GainedFocusEventHandler([MarshalAs(UnmanagedType.IDispatch)] object NewMapviewDispatch);

    /// <summary>
    /// The KeyDown and KeyUp handlers take view, KeyCode and ShiftState; the KeyPress handler below
    /// takes only view and KeyCode.
    /// </summary>
    [ComVisible(false)]
    public delegate void _DGMEventControlEvents_KeyDownEventHandler([MarshalAs(UnmanagedType.IDispatch)] object MapviewDispatch, int KeyCode, int ShiftState);

    [ComVisible(false)]
    public delegate void _DGMEventControlEvents_KeyPressEventHandler([MarshalAs(UnmanagedType.IDispatch)] object MapviewDispatch, int KeyCode);

    [ComVisible(false)]
    public delegate void _DGMEventControlEvents_KeyUpEventHandler([MarshalAs(UnmanagedType.IDispatch)] object MapviewDispatch, int KeyCode, int ShiftState);

    [ComVisible(false)]
    public delegate void _DGMEventControlEvents_LostFocusEventHandler([MarshalAs(UnmanagedType.IDispatch)] object PreviousMapviewDispatch);

    /// <summary>
    /// The MouseDown, MouseMove and MouseUp handlers repeat the nine-parameter mouse list, as do
    /// the Click and DblClick handlers. A method can be bound to any of them, but an instance of
    /// one delegate type cannot be assigned to another, because C# delegate types are not
    /// interchangeable even when their signatures agree.
    /// </summary>
    [ComVisible(false)]
    public delegate void _DGMEventControlEvents_MouseDownEventHandler([MarshalAs(UnmanagedType.IDispatch)] object MapviewDispatch, int Button, int Key, double WindowX, double WindowY, double WindowZ, double worldX, double worldY, double worldZ);

    [ComVisible(false)]
    public delegate void _DGMEventControlEvents_MouseMoveEventHandler([MarshalAs(UnmanagedType.IDispatch)] object MapviewDispatch, int Button, int Key, double WindowX, double WindowY, double WindowZ, double worldX, double worldY, double worldZ);

    [ComVisible(false)]
    public delegate void _DGMEventControlEvents_MouseUpEventHandler([MarshalAs(UnmanagedType.IDispatch)] object MapviewDispatch, int Button, int Key, double WindowX, double WindowY, double WindowZ, double worldX, double worldY, double worldZ);

    /// <summary>
    /// The Move handler gets three int coordinates, and the OnSize handler that follows gets two
    /// int changes, each alongside the window handle.
    /// </summary>
    [ComVisible(false)]
    public delegate void _DGMEventControlEvents_MoveEventHandler(int HandleToWindow, int WindowX, int WindowY, int WindowZ);

    [ComVisible(false)]
    public delegate void _DGMEventControlEvents_OnSizeEventHandler(int HandleToWindow, int ChangeInX, int ChangeInY);

    /// <summary>
    /// The WheelRotate handler matches the mouse handlers except that RotationDelta takes the place
    /// of Button.
    /// </summary>
    [ComVisible(false)]
    public delegate void _DGMEventControlEvents_WheelRotateEventHandler([MarshalAs(UnmanagedType.IDispatch)] object MapviewDispatch, int Key, int RotationDelta, double WindowX, double WindowY, double WindowZ, double worldX, double worldY, double worldZ);
}
