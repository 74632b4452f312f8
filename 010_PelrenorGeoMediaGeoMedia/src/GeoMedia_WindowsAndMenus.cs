/*
 * Declares late-bound COM dispatch interfaces for the host application's layout and map windows,
 * for its menu bar collection and a single menu item, plus an enum that places a map window's
 * legend. Every member access goes through IDispatch: the runtime turns it into an Invoke call
 * carrying the member's DispId, so the numbers must match the server's, while names and
 * declaration order carry no meaning for the server. Instances are obtained from the COM server,
 * and the runtime supplies every member through InternalCall. Members that return related objects
 * give back a bare object marshalled as IDispatch, so callers cast it or bind late. MenuBars
 * entries are reached through Item or through foreach.
 */
namespace Pelrenor.GeoMedia.GeoMedia {

    // TypeLibrary layer exposing interfaces

    using System.Runtime.InteropServices;
    using System.Runtime.CompilerServices;
    using System.Reflection;
    using System.Collections;


    // Enums
    public enum LegendViewPositionConstants {
        /// <summary>
        /// These values travel to and from MapWindow.LegendViewPosition as plain integers, so they
        /// must keep the server's numbering; adding a member here does not teach the server a new
        /// position.
        /// </summary>
        gmmwLegendViewPositionFloating = 0,
        gmmwLegendViewPositionLeft = 1,
        gmmwLegendViewPositionRight = 2,
    }


    // Interface definition for LayoutWindow

    [ComImport, TypeLibType(TypeLibTypeFlags.FDispatchable | TypeLibTypeFlags.FNonExtensible), InterfaceType(ComInterfaceType.InterfaceIsIDispatch), Guid("8030F090-FF31-11D2-BFBF-006008A629D9")]
    public interface LayoutWindow {
        /// <summary>
        /// Returns the owning application as a bare IDispatch object; to reach its members, cast it
        /// to a matching interface or use dynamic.
        /// </summary>
        [DispId(1)]
        object Application {
            [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(1)]
            [return: MarshalAs(UnmanagedType.IDispatch)]
            get;
        }

        [DispId(2)]
        object LayoutView {
            [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(2)]
            [return: MarshalAs(UnmanagedType.IDispatch)]
            get;
        }

        [DispId(3)]
        object Parent {
            [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(3)]
            [return: MarshalAs(UnmanagedType.IDispatch)]
            get;
        }

        /// <summary>
        /// Type declares only a getter, so code that assigns it will not compile.
        /// </summary>
        [DispId(4)]
        string Type {
            [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(4)]
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
        }

        /// <summary>
        /// Height, Left, Top and Width are plain ints read from and written to the server one
        /// property at a time. Moving and resizing therefore takes four separate Invoke calls, and
        /// their units are set by the server.
        /// </summary>
        [DispId(5)]
        int Height {
            [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(5)]
            get;
            [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(5)]
            set;
        }

        [DispId(6)]
        int Left {
            [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(6)]
            get;
            [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(6)]
            set;
        }

        [DispId(7)]
        int Top {
            [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(7)]
            get;
            [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(7)]
            set;
        }

        [DispId(8)]
        int Width {
            [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(8)]
            get;
            [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(8)]
            set;
        }

        /// <summary>
        /// WindowState is an untyped int, unlike LegendViewPosition, so its valid values are
        /// defined by the server and not by any enum in this code.
        /// </summary>
        [DispId(9)]
        int WindowState {
            [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(9)]
            get;
            [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(9)]
            set;
        }

        /// <summary>
        /// Caption crosses as a BSTR in both directions: on set the marshaller builds a BSTR from
        /// the managed string, and on get it turns the returned BSTR into a managed string.
        /// </summary>
        [DispId(10)]
        string Caption {
            [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(10)]
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
            [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(10)]
            [param: MarshalAs(UnmanagedType.BStr)]
            set;
        }

        /// <summary>
        /// Visible is declared as a getter method and a setter method that share DispId 11, not as
        /// a C# property, so callers write get_Visible() and set_Visible(...) explicitly.
        /// </summary>
        [DispId(11)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool get_Visible();
        /// <summary>
        /// The new value is taken by reference, so a literal cannot be passed directly; write bool
        /// v = true; window.set_Visible(ref v).
        /// </summary>
        [DispId(11)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void set_Visible(ref bool p0);

        [DispId(12)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void Activate();

        /// <summary>
        /// PropertySet uses DispId 13 here but 17 on MapWindow, so each interface must keep its own
        /// numbers even for members with the same name.
        /// </summary>
        [DispId(13)]
        object PropertySet {
            [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(13)]
            [return: MarshalAs(UnmanagedType.IDispatch)]
            get;
        }

    }

    // Interface definition for MapWindow

    [ComImport, InterfaceType(ComInterfaceType.InterfaceIsIDispatch), Guid("D8172C2A-6296-11D1-BC6B-080036D10B03"), TypeLibType(TypeLibTypeFlags.FDispatchable | TypeLibTypeFlags.FNonExtensible)]
    public interface MapWindow {
        /// <summary>
        /// Many members repeat LayoutWindow's but carry different DispIds, for example Parent is 3
        /// there and 7 here, and Type is 4 there and 12 here. Copying declarations between the two
        /// interfaces without renumbering would make calls reach the wrong server member.
        /// </summary>
        [DispId(1)]
        object Application {
            [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(1)]
            [return: MarshalAs(UnmanagedType.IDispatch)]
            get;
        }

        /// <summary>
        /// MapView, like ScaleBar, NorthArrow and LegendView below, comes back as a bare IDispatch
        /// object that callers must cast or bind late.
        /// </summary>
        [DispId(2)]
        object MapView {
            [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(2)]
            [return: MarshalAs(UnmanagedType.IDispatch)]
            get;
        }

        [DispId(3)]
        object ScaleBar {
            [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(3)]
            [return: MarshalAs(UnmanagedType.IDispatch)]
            get;
        }

        [DispId(4)]
        object NorthArrow {
            [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(4)]
            [return: MarshalAs(UnmanagedType.IDispatch)]
            get;
        }

        [DispId(5)]
        int Height {
            [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(5)]
            get;
            [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(5)]
            set;
        }

        [DispId(6)]
        int Left {
            [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(6)]
            get;
            [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(6)]
            set;
        }

        [DispId(7)]
        object Parent {
            [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(7)]
            [return: MarshalAs(UnmanagedType.IDispatch)]
            get;
        }

        [DispId(8)]
        int Top {
            [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(8)]
            get;
            [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(8)]
            set;
        }

        [DispId(9)]
        int Width {
            [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(9)]
            get;
            [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(9)]
            set;
        }

        [DispId(10)]
        int WindowState {
            [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(10)]
            get;
            [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(10)]
            set;
        }

        [DispId(11)]
        string Caption {
            [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(11)]
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
            [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(11)]
            [param: MarshalAs(UnmanagedType.BStr)]
            set;
        }

        [DispId(12)]
        string Type {
            [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(12)]
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
        }

        /// <summary>
        /// Of the two window interfaces, only MapWindow declares Close.
        /// </summary>
        [DispId(13)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void Close();

        [DispId(14)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void Activate();

        /// <summary>
        /// LocateTolerance is marshalled as a VARIANT and is marked optional. A C# caller may leave
        /// it out, in which case Type.Missing is passed and the server receives a VARIANT that
        /// signals an omitted argument. CursorID is forwarded unchanged.
        /// </summary>
        [DispId(15)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void SetMousePointer(int CursorID, [Optional, MarshalAs(UnmanagedType.Struct)] object LocateTolerance);

        /// <summary>
        /// The bool goes out as a VARIANT boolean; the meaning of true versus false is defined by
        /// the server.
        /// </summary>
        [DispId(16)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void ClipMousePointer(bool clip_restore);

        [DispId(17)]
        object PropertySet {
            [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(17)]
            [return: MarshalAs(UnmanagedType.IDispatch)]
            get;
        }

        [DispId(18)]
        object LegendView {
            [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(18)]
            [return: MarshalAs(UnmanagedType.IDispatch)]
            get;
        }

        /// <summary>
        /// The property is typed with the enum above, but C# does not check enum ranges, so a cast
        /// such as (LegendViewPositionConstants)5 compiles and is passed to the server as 5.
        /// </summary>
        [DispId(19)]
        LegendViewPositionConstants LegendViewPosition {
            [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(19)]
            get;
            [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(19)]
            set;
        }

        /// <summary>
        /// Unlike LayoutWindow's Visible methods, LegendViewVisible is an ordinary property, so
        /// mapWindow.LegendViewVisible = true works directly.
        /// </summary>
        [DispId(20)]
        bool LegendViewVisible {
            [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(20)]
            get;
            [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(20)]
            set;
        }

    }

    // Interface definition for MenuBars

    [ComImport, TypeLibType(TypeLibTypeFlags.FDispatchable | TypeLibTypeFlags.FNonExtensible), Guid("D8172C22-6296-11D1-BC6B-080036D10B03"), InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    [DefaultMember("Item")]
    public interface MenuBars {
        /// <summary>
        /// DispId 0 is the dispatch default value, and the DefaultMember attribute names Item for
        /// reflection, so default-member access from late-bound callers resolves here. vIndex is a
        /// VARIANT that can hold a number or a string; the server decides how to match it.
        /// </summary>
        [DispId(0)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        object Item([MarshalAs(UnmanagedType.Struct)] object vIndex);

        [DispId(1)]
        object Application {
            [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(1)]
            [return: MarshalAs(UnmanagedType.IDispatch)]
            get;
        }

        /// <summary>
        /// Each read of Count is a separate Invoke call. Using it in a loop condition repeats that
        /// cross-COM call on every iteration, so read it once into a local when looping.
        /// </summary>
        [DispId(2)]
        int Count {
            [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(2)]
            get;
        }

        [DispId(3)]
        object Parent {
            [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(3)]
            [return: MarshalAs(UnmanagedType.IDispatch)]
            get;
        }

        /// <summary>
        /// DispId -4 is the standard new-enumerator id, and the custom marshaler wraps the server's
        /// IEnumVARIANT in a managed IEnumerator, which lets foreach walk a MenuBars object. The
        /// member is hidden from type-library browsers, and each element comes out as an object to
        /// cast.
        /// </summary>
        [DispId(-4)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), TypeLibFunc(TypeLibFuncFlags.FHidden)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        IEnumerator GetEnumerator();
    }

    // Interface definition for MenuItem

    [ComImport, InterfaceType(ComInterfaceType.InterfaceIsIDispatch), TypeLibType(TypeLibTypeFlags.FDispatchable | TypeLibTypeFlags.FNonExtensible), Guid("D8172C1C-6296-11D1-BC6B-080036D10B03")]
    public interface MenuItem {
        [DispId(1)]
        object Application {
            [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(1)]
            [return: MarshalAs(UnmanagedType.IDispatch)]
            get;
        }

        [DispId(2)]
        object Parent {
            [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(2)]
            [return: MarshalAs(UnmanagedType.IDispatch)]
            get;
        }

        /// <summary>
        /// CommandID, Flag and Level are plain ints that are both read and written through the
        /// server; nothing in these declarations limits their ranges.
        /// </summary>
        [DispId(3)]
        int CommandID {
            [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(3)]
            get;
            [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(3)]
            set;
        }

        [DispId(4)]
        int Flag {
            [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(4)]
            get;
            [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(4)]
            set;
        }

        [DispId(5)]
        int Level {
            [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(5)]
            get;
            [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(5)]
            set;
        }

        /// <summary>
        /// Name is marshalled as a BSTR in both directions, the same way as the window Caption
        /// properties.
        /// </summary>
        [DispId(6)]
        string Name {
            [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(6)]
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
            [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(6)]
            [param: MarshalAs(UnmanagedType.BStr)]
            set;
        }

    }
}
