/*
 * Declares, for managed code, a COM interface to an application object. Its members read and set
 * the window caption, position, size and visibility, open or create documents, and drive the
 * status bar, wait cursor, progress bar and interrupt polling. Collection-like members such as
 * Windows, MenuBars and ToolBars come back as IDispatch objects typed object. None of the members
 * has PreserveSig, so a failing native HRESULT surfaces as a .NET exception, and a managed return
 * value stands for the native out-retval parameter.
 */
namespace Pelrenor.GeoMedia.GeoMedia
{
  using System;
  using System.Runtime.CompilerServices;
  using System.Runtime.InteropServices;
  
  
  /// <summary>
  /// The interface is IUnknown-based, so calls go through vtable slots in declaration order after
  /// the three IUnknown methods, not by DispId. Reordering, inserting or removing any member shifts
  /// every later slot and sends calls to the wrong native method. The Guid must equal the native
  /// interface identifier for the cast from a COM object to succeed through QueryInterface.
  /// </summary>
  [TypeLibType(((short)(400)))]
  [InterfaceType(((short)(1)))]
  [Guid("D8172C2D-6296-11D1-BC6B-080036D10B03")]
  [ComImport()]
  public interface IGMApplication
  {
    /// <summary>
    /// The getter and setter take two consecutive slots, getter first, and the setter's string is
    /// marshaled as a BSTR built for the call.
    /// </summary>
    [DispId(1)]
    string Caption
    {
      [return: MarshalAs(UnmanagedType.BStr)]
      [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
      get;

      [param: In()]
      [param: MarshalAs(UnmanagedType.BStr)]
      [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
      set;
    }
    
    [DispId(2)]
    string DefaultFilePath
    {
      [return: MarshalAs(UnmanagedType.BStr)]
      [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
      get;

      [param: In()]
      [param: MarshalAs(UnmanagedType.BStr)]
      [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
      set;
    }
    
    /// <summary>
    /// Returned through IDispatch and typed object, so callers get a runtime callable wrapper and
    /// must cast it or bind late to reach its members.
    /// </summary>
    [DispId(4)]
    object Document
    {
      [return: MarshalAs(UnmanagedType.IDispatch)]
      [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
      get;
    }
    
    [DispId(5)]
    object Application
    {
      [return: MarshalAs(UnmanagedType.IDispatch)]
      [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
      get;
    }
    
    [DispId(6)]
    string FullName
    {
      [return: MarshalAs(UnmanagedType.BStr)]
      [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
      get;
    }
    
    /// <summary>
    /// A plain 32-bit integer passed by value; the managed side does no unit conversion or range
    /// check.
    /// </summary>
    [DispId(7)]
    int Height
    {
      [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
      get;

      [param: In()]
      [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
      set;
    }
    
    [DispId(9)]
    int Left
    {
      [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
      get;

      [param: In()]
      [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
      set;
    }
    
    [DispId(10)]
    string Name
    {
      [return: MarshalAs(UnmanagedType.BStr)]
      [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
      get;
    }
    
    [DispId(11)]
    object Parent
    {
      [return: MarshalAs(UnmanagedType.IDispatch)]
      [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
      get;
    }
    
    [DispId(12)]
    string Path
    {
      [return: MarshalAs(UnmanagedType.BStr)]
      [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
      get;
    }
    
    [DispId(14)]
    int Top
    {
      [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
      get;

      [param: In()]
      [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
      set;
    }
    
    /// <summary>
    /// The bool has no MarshalAs, so COM interop marshals it as VARIANT_BOOL, where true travels as
    /// -1 and false as 0.
    /// </summary>
    [DispId(15)]
    bool Visible
    {
      [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
      get;

      [param: In()]
      [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
      set;
    }
    
    [DispId(16)]
    int Width
    {
      [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
      get;

      [param: In()]
      [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
      set;
    }
    
    [DispId(20)]
    object Windows
    {
      [return: MarshalAs(UnmanagedType.IDispatch)]
      [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
      get;
    }
    
    [DispId(21)]
    object UnitsOfMeasure
    {
      [return: MarshalAs(UnmanagedType.IDispatch)]
      [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
      get;
    }
    
    [DispId(22)]
    object PreferenceSet
    {
      [return: MarshalAs(UnmanagedType.IDispatch)]
      [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
      get;
    }
    
    /// <summary>
    /// UnmanagedType.Struct on an object parameter marshals each argument as a VARIANT, and
    /// Optional lets C# callers leave out any of the three.
    /// </summary>
    [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
    void Help([In()] [Optional()] [MarshalAs(UnmanagedType.Struct)] object vHelpfile, [In()] [Optional()] [MarshalAs(UnmanagedType.Struct)] object vHelpcontextID, [In()][Optional()][MarshalAs(UnmanagedType.Struct)] object vHelpstring);
    
    [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
    void Quit();
    
    [DispId(19)]
    object ActiveWindow
    {
      [return: MarshalAs(UnmanagedType.IDispatch)]
      [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
      get;
    }
    
    [DispId(24)]
    string Version
    {
      [return: MarshalAs(UnmanagedType.BStr)]
      [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
      get;
    }
    
    /// <summary>
    /// fileName is required and sent as a BSTR, while connect is an optional VARIANT; the opened
    /// object returns as an IDispatch wrapper typed object.
    /// </summary>
    [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
    [return: MarshalAs(UnmanagedType.IDispatch)]
    object Open([In()] [MarshalAs(UnmanagedType.BStr)] string fileName, [In()] [Optional()] [MarshalAs(UnmanagedType.Struct)] object connect);
    
    /// <summary>
    /// All three inputs are optional VARIANTs, so a call with no arguments compiles; the result is
    /// an IDispatch wrapper.
    /// </summary>
    [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
    [return: MarshalAs(UnmanagedType.IDispatch)]
    object New([In()] [Optional()] [MarshalAs(UnmanagedType.Struct)] object templateName, [In()] [Optional()] [MarshalAs(UnmanagedType.Struct)] object clsid, [In()][Optional()][MarshalAs(UnmanagedType.Struct)] object connect);
    
    /// <summary>
    /// nPanel picks the panel by integer, and the panel text comes back as a BSTR converted to a
    /// managed string.
    /// </summary>
    [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
    [return: MarshalAs(UnmanagedType.BStr)]
    string GetStatusBar([In()] int nPanel);
    
    /// <summary>
    /// The text comes first and the panel index second, as in the native slot; swapping them does
    /// not compile because the types differ.
    /// </summary>
    [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
    void SetStatusBar([In()] [MarshalAs(UnmanagedType.BStr)] string bstrText, [In()] int nPanel);
    
    /// <summary>
    /// The ProgID string is passed as a BSTR and the created object returns as an IDispatch wrapper
    /// typed object.
    /// </summary>
    [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
    [return: MarshalAs(UnmanagedType.IDispatch)]
    object CreateService([In()] [MarshalAs(UnmanagedType.BStr)] string ProgID);
    
    /// <summary>
    /// Read-only and typed as a 32-bit int, so a caller that needs an IntPtr must widen it
    /// explicitly.
    /// </summary>
    [DispId(29)]
    int AppMainhWnd
    {
      [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
      get;
    }
    
    [DispId(30)]
    string HelpFileName
    {
      [return: MarshalAs(UnmanagedType.BStr)]
      [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
      get;
    }
    
    [DispId(31)]
    bool StatusBarVisible
    {
      [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
      get;

      [param: In()]
      [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
      set;
    }
    
    [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
    void BeginWaitCursor();
    
    [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
    void RestoreWaitCursor();
    
    [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
    void EndWaitCursor();
    
    [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
    void BeginProgressBar();
    
    /// <summary>
    /// Both bounds pass by value as 32-bit ints; nothing on the managed side checks that lower is
    /// below upper.
    /// </summary>
    [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
    void SetProgressBarRange([In()] int lower, [In()] int upper);
    
    /// <summary>
    /// position is forwarded unchanged; the managed side does not clamp it to the range set through
    /// SetProgressBarRange.
    /// </summary>
    [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
    void SetProgressBarPosition([In()] int position);
    
    [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
    void EndProgressBar();
    
    [DispId(39)]
    object Categories
    {
      [return: MarshalAs(UnmanagedType.IDispatch)]
      [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
      get;
    }
    
    [DispId(40)]
    object MenuBars
    {
      [return: MarshalAs(UnmanagedType.IDispatch)]
      [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
      get;
    }
    
    [DispId(41)]
    object Accelerators
    {
      [return: MarshalAs(UnmanagedType.IDispatch)]
      [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
      get;
    }
    
    [DispId(42)]
    string CompanyName
    {
      [return: MarshalAs(UnmanagedType.BStr)]
      [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
      get;

      [param: In()]
      [param: MarshalAs(UnmanagedType.BStr)]
      [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
      set;
    }
    
    [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
    void BeginInterruptProcessing();
    
    /// <summary>
    /// The managed bool return stands for the native out-retval VARIANT_BOOL, and a failing HRESULT
    /// throws rather than yielding false.
    /// </summary>
    [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
    bool PollInterrupt();
    
    [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
    void EndInterruptProcessing();
    
    [DispId(46)]
    object ToolBars
    {
      [return: MarshalAs(UnmanagedType.IDispatch)]
      [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
      get;
    }
    
    [DispId(47)]
    object DockableControls
    {
      [return: MarshalAs(UnmanagedType.IDispatch)]
      [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
      get;
    }
    
    /// <summary>
    /// Two BSTRs and two ints by value; the docked position and restriction mask go through as raw
    /// numbers with no managed validation.
    /// </summary>
    [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
    [return: MarshalAs(UnmanagedType.IDispatch)]
    object NewDockableControl([In()] [MarshalAs(UnmanagedType.BStr)] string bstrProgID, [In()] [MarshalAs(UnmanagedType.BStr)] string bstrCaption, [In()] int nInitialDockedPos, [In()]int nRestrictionMask);
    
    [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
    [TypeLibFunc(((short)(64)))]
    void RunCommand([In()] int CommandID);
    
    [DispId(50)]
    int ActiveCommand
    {
      [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
      [TypeLibFunc(((short)(64)))]
      get;
    }
    
    /// <summary>
    /// Takes the same four arguments as NewDockableControl plus a trailing BSTR, and returns the
    /// control as an IDispatch wrapper.
    /// </summary>
    [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
    [return: MarshalAs(UnmanagedType.IDispatch)]
    [TypeLibFunc(((short)(64)))]
    object NewDockableControlWithLicense([In()] [MarshalAs(UnmanagedType.BStr)] string bstrProgID, [In()] [MarshalAs(UnmanagedType.BStr)] string bstrCaption, [In()] int nInitialDockedPos, [In()] int nRestrictionMask, [In()]
    [MarshalAs(UnmanagedType.BStr)] string bstrLicenseKey);
    
    [DispId(52)]
    int OLEServerBusyTimeout
    {
      [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
      get;

      [param: In()]
      [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
      set;
    }
    
    /// <summary>
    /// The file name goes as a BSTR; SaveCustomizedSettings below takes the same single argument.
    /// </summary>
    [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
    void LoadCustomizedSettings([In()] [MarshalAs(UnmanagedType.BStr)] string fileName);
    
    [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
    void SaveCustomizedSettings([In()] [MarshalAs(UnmanagedType.BStr)] string fileName);
    
    /// <summary>
    /// pvbCancel is out, so the callee writes it and the caller's variable need not be set
    /// beforehand; x, y and z are doubles by value, and both object arguments are marshaled as
    /// IDispatch pointers.
    /// </summary>
    [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
    [TypeLibFunc(((short)(64)))]
    void RaiseEvent([In()] int EventID, [In()] [MarshalAs(UnmanagedType.IDispatch)] object pMapWindow, [In()] [MarshalAs(UnmanagedType.IDispatch)] object pObject, [In()] double x, [In()] double y, [In()] double z, out bool pvbCancel);
    
    [DispId(56)]
    bool DisableCommands
    {
      [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
      get;

      [param: In()]
      [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
      set;
    }
  }
}
