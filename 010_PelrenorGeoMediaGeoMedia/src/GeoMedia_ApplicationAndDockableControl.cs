/*
 * Declares COM interop bindings for an automation application object, its data windows and its
 * dockable controls, plus two sets of constants for docking and persistence. None of these types
 * has a .NET implementation. Each interface is dispatch-only, so every call goes through IDispatch
 * using the DispId on the member, and the Guid lets the runtime cast a COM object to the
 * interface. Objects handed back, such as the results of Open, New, CreateService or
 * NewDockableControl, are typed as plain object, so callers cast them or late-bind them. The enums
 * appear in no signature here; the matching parameters and properties are int, so enum values are
 * cast to int when passed.
 */
namespace Pelrenor.GeoMedia.GeoMedia
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// ComImport with InterfaceType(2), the IDispatch-only kind, makes the runtime call members by
    /// DispId rather than by vtable slot. The order of members here therefore does not matter, but
    /// every DispId must match the server's; a wrong one would invoke a different member or fail at
    /// run time.
    /// </summary>
    [Guid("D8172C2C-6296-11D1-BC6B-080036D10B03")]
    [InterfaceType(2)]
    [TypeLibType(0x1090)]
    [ComImport]
    public interface DGMApplication
    {
        /// <summary>
        /// All three arguments are optional VARIANTs, so C# callers may omit any of them.
        /// </summary>
        [DispId(0x11)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void Help([Optional, MarshalAs(UnmanagedType.Struct)] object vHelpfile, [Optional, MarshalAs(UnmanagedType.Struct)] object vHelpcontextID, [Optional, MarshalAs(UnmanagedType.Struct)] object vHelpstring);
        [DispId(0x12)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void Quit();
        /// <summary>
        /// The file name is marshalled as a BSTR, while connect is an optional VARIANT. The result
        /// comes back as an IDispatch pointer wrapped in object.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        [DispId(0x15)]
        object Open([MarshalAs(UnmanagedType.BStr)] string fileName, [MarshalAs(UnmanagedType.Struct), Optional] object connect);
        /// <summary>
        /// Every parameter is optional, so New() with no arguments compiles and leaves all three
        /// VARIANTs unset.
        /// </summary>
        [DispId(0x16)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        object New([MarshalAs(UnmanagedType.Struct), Optional] object templateName, [Optional, MarshalAs(UnmanagedType.Struct)] object clsid, [Optional, MarshalAs(UnmanagedType.Struct)] object connect);
        /// <summary>
        /// Status bar panels are addressed by an int index. SetStatusBar takes the text first and
        /// the panel index second.
        /// </summary>
        [return: MarshalAs(UnmanagedType.BStr)]
        [DispId(0x17)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        string GetStatusBar(int nPanel);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0x18)]
        void SetStatusBar([MarshalAs(UnmanagedType.BStr)] string bstrText, int nPanel);
        /// <summary>
        /// The ProgID is passed as a BSTR, and the created object comes back as IDispatch.
        /// </summary>
        [return: MarshalAs(UnmanagedType.IDispatch)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0x19)]
        object CreateService([MarshalAs(UnmanagedType.BStr)] string ProgID);
        /// <summary>
        /// The wait-cursor methods use DispIds 0x1d to 0x1f (29 to 31). Each is a separate dispatch
        /// call, and nothing in this interface ties a Begin to its End, so keeping them paired is
        /// up to the caller.
        /// </summary>
        [DispId(0x1d)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void BeginWaitCursor();
        [DispId(30)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void RestoreWaitCursor();
        [DispId(0x1f)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void EndWaitCursor();
        /// <summary>
        /// The progress-bar methods occupy DispIds 0x20 to 0x23 (32 to 35). Range and position are
        /// plain ints, and nothing here checks the position against the range.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0x20)]
        void BeginProgressBar();
        [DispId(0x21)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void SetProgressBarRange(int lower, int upper);
        [DispId(0x22)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void SetProgressBarPosition(int position);
        [DispId(0x23)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void EndProgressBar();
        /// <summary>
        /// Interrupt handling spans DispIds 40 to 42. PollInterrupt, in the middle, returns a bool
        /// through dispatch.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(40)]
        void BeginInterruptProcessing();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0x29)]
        bool PollInterrupt();
        [DispId(0x2a)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void EndInterruptProcessing();
        /// <summary>
        /// nRestrictionMask is an int, so DockableControlDockingRestrictionConstants values must be
        /// cast. For example, (int)(gmdcDockAlignLeft | gmdcDockAlignRight) passes 0x5000. The
        /// returned control is plain object.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0x2d)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        object NewDockableControl([MarshalAs(UnmanagedType.BStr)] string bstrProgID, [MarshalAs(UnmanagedType.BStr)] string bstrCaption, int nInitialDockedPos, int nRestrictionMask);
        /// <summary>
        /// TypeLibFunc(0x40) is TypeLibFuncFlags.FHidden, which marks the member hidden in the type
        /// library. The member can still be called.
        /// </summary>
        [TypeLibFunc(0x40)]
        [DispId(0x2e)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void RunCommand(int CommandID);
        /// <summary>
        /// Takes the same four arguments as NewDockableControl plus a BSTR license key in fifth
        /// place, under its own DispId 0x30 (48).
        /// </summary>
        [return: MarshalAs(UnmanagedType.IDispatch)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0x30)]
        [TypeLibFunc(0x40)]
        object NewDockableControlWithLicense([MarshalAs(UnmanagedType.BStr)] string bstrProgID, [MarshalAs(UnmanagedType.BStr)] string bstrCaption, int nInitialDockedPos, int nRestrictionMask, [MarshalAs(UnmanagedType.BStr)] string bstrLicenseKey);
        [DispId(50)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void LoadCustomizedSettings([MarshalAs(UnmanagedType.BStr)] string fileName);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0x33)]
        void SaveCustomizedSettings([MarshalAs(UnmanagedType.BStr)] string fileName);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0x34)]
        void InvokeCommand([MarshalAs(UnmanagedType.BStr)] string bstrProgID);
    }

    /// <summary>
    /// Dispatch-only like DGMApplication, with DispIds 1 to 13. For a read-write property, the get
    /// and set accessors share one DispId, because IDispatch tells get from put by invoke flags,
    /// not by id.
    /// </summary>
    [InterfaceType(2)]
    [Guid("D8172C2E-6296-11D1-BC6B-080036D10B03")]
    [TypeLibType(0x1080)]
    [ComImport]
  public interface DataWindow
  {
      /// <summary>
      /// Application, DataView, Parent and PropertySet return IDispatch pointers as plain object.
      /// </summary>
      [DispId(1)]
      object Application { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.IDispatch)] [DispId(1)] get; }
      [DispId(2)]
      object DataView { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.IDispatch)] [DispId(2)] get; }
      /// <summary>
      /// Height, Left, Top and Width are read-write ints; this interface places no range on them.
      /// </summary>
      [DispId(3)]
      int Height { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] [DispId(3)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] [DispId(3)] set; }
      [DispId(4)]
      int Left { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] [DispId(4)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] [DispId(4)] set; }
      [DispId(5)]
      object Parent { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.IDispatch)] [DispId(5)] get; }
      [DispId(6)]
      int Top { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] [DispId(6)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] [DispId(6)] set; }
      [DispId(7)]
      int Width { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] [DispId(7)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] [DispId(7)] set; }
      [DispId(8)]
      int WindowState { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] [DispId(8)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] [DispId(8)] set; }

      /// <summary>
      /// Caption is marshalled as a BSTR both ways, which is why the setter's parameter carries its
      /// own MarshalAs.
      /// </summary>
      [DispId(9)]
      string Caption { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.BStr)] [DispId(9)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] [param: MarshalAs(UnmanagedType.BStr)] [DispId(9)] set; }

      /// <summary>
      /// Type has only a getter, so assigning it does not compile.
      /// </summary>
      [DispId(10)]
      string Type { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.BStr)] [DispId(10)] get; }
      /// <summary>
      /// Close and Activate are methods whose DispIds 11 and 12 fall between property ids, since
      /// dispatch ids are shared by methods and properties alike.
      /// </summary>
      [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
      [DispId(11)]
      void Close();
      [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
      [DispId(12)]
      void Activate();
      [DispId(13)]
      object PropertySet { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.IDispatch)] [DispId(13)] get; }
  }

    /// <summary>
    /// Another dispatch-only interface, with DispIds running from 1 to 0x12 (18).
    /// </summary>
    [Guid("D8172C10-6296-11D1-BC6B-080036D10B03")]
    [InterfaceType(2)]
    [TypeLibType(0x1080)]
    [ComImport]
  public interface DockableControl
  {
      [DispId(1)]
      object Application { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.IDispatch)] [DispId(1)] get; }
      [DispId(2)]
      bool AutoStretch { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] [DispId(2)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] [DispId(2)] set; }

      [DispId(3)]
      string Caption { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.BStr)] [DispId(3)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] [param: MarshalAs(UnmanagedType.BStr)] [DispId(3)] set; }

      /// <summary>
      /// ControlObject is read-only and returns the hosted object as IDispatch.
      /// </summary>
      [DispId(4)]
      object ControlObject { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.IDispatch)] [DispId(4)] get; }
      [DispId(5)]
      int Height { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] [DispId(5)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] [DispId(5)] set; }
      [DispId(6)]
      int Left { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] [DispId(6)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] [DispId(6)] set; }
      [DispId(7)]
      object Parent { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.IDispatch)] [DispId(7)] get; }
      /// <summary>
      /// Persistence is a plain int, so DockableControlPersistenceConstants values are cast on the
      /// way in and out. For example, (int)gmdcPersistInDoc gives 2.
      /// </summary>
      [DispId(8)]
      int Persistence { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] [DispId(8)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] [DispId(8)] set; }

      [DispId(9)]
      string ProgID { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.BStr)] [DispId(9)] get; }

      [DispId(10)]
      bool Resizable { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] [DispId(10)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] [DispId(10)] set; }
      [DispId(11)]
      int Top { [DispId(11)] [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] [DispId(11)] set; }
      [DispId(12)]
      bool UserControl { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] [DispId(12)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] [DispId(12)] set; }

      [DispId(13)]
      bool Visible { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] [DispId(13)] get; [DispId(13)] [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }

      [DispId(14)]
      int Width { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] [DispId(14)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] [DispId(14)] set; }

      /// <summary>
      /// The floating and docked sizes are four separate properties (DispIds 15 to 18), apart from
      /// Width and Height (DispIds 14 and 5).
      /// </summary>
      [DispId(15)]
      int FloatingWidth { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] [DispId(15)] get; [DispId(15)] [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }

      [DispId(0x10)]
      int DockedWidth { [DispId(0x10)] [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get; [DispId(0x10)] [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }

      [DispId(0x11)]
      int FloatingHeight { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] [DispId(0x11)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] [DispId(0x11)] set; }

      [DispId(0x12)]
      int DockedHeight { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] [DispId(0x12)] get; [DispId(0x12)] [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set; }
  }

    /// <summary>
    /// Each alignment constant is one bit within 0xF000: Left 0x1000, Top 0x2000, Right 0x4000 and
    /// Bottom 0x8000. The enum has no Flags attribute, so ToString on a combination such as 0x5000
    /// prints the number 20480; 0xF000 is the exception, since it prints gmdcDockAlignAny.
    /// </summary>
    public enum DockableControlDockingRestrictionConstants
    {
        gmdcDockAlignTop = 0x2000,
        gmdcDockAlignBottom = 0x8000,
        gmdcDockAlignLeft = 0x1000,
        gmdcDockAlignRight = 0x4000,
        /// <summary>
        /// This is the union of all four alignment bits: 0x1000 | 0x2000 | 0x4000 | 0x8000 =
        /// 0xF000.
        /// </summary>
        gmdcDockAlignAny = 0xf000,
        /// <summary>
        /// gmdcFloat sets no bits, so (mask &amp; gmdcFloat) != 0 is always false. Detect it by
        /// comparing the mask with 0.
        /// </summary>
        gmdcFloat = 0
    }

    /// <summary>
    /// These are sequential values, not bit flags. OR-ing gmdcPersistInReg with gmdcPersistInDoc
    /// gives 3, which matches no member.
    /// </summary>
    public enum DockableControlPersistenceConstants
    {
        gmdcPersistNone = 0,
        gmdcPersistInReg = 1,
        gmdcPersistInDoc = 2
    }
}
