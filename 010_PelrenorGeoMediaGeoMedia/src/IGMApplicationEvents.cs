/*
 * Declares notification methods, mostly paired as Before and After, for documents, application
 * exit, dockable controls, and map window pop-up menus and hover. The Before methods and the two
 * Override methods take vbCancel by ref, so a value the implementer writes is copied back to the
 * caller. The After methods get the flag by value, so changes made there stay local. Strings
 * travel as BSTR, objects as IDispatch, and bools as VARIANT_BOOL.
 */
namespace Pelrenor.GeoMedia.GeoMedia
{
  using System;
  using System.Runtime.CompilerServices;
  using System.Runtime.InteropServices;
  
  
  /// <summary>
  /// With no InterfaceType attribute the runtime treats it as dual, so early-bound calls still
  /// depend on declaration order for vtable slots, and the Guid identifies it to QueryInterface.
  /// </summary>
  [Guid("47D64BBF-A399-414C-9F1C-6AF5803F29D4")]
  [TypeLibType(((short)(4496)))]
  [ComImport()]
  public interface IGMApplicationEvents
  {
    /// <summary>
    /// fileName arrives as a BSTR; vbCancel is by ref, so the implementer's write reaches the
    /// caller.
    /// </summary>
    [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
    void BeforeDocumentOpen([In()] [MarshalAs(UnmanagedType.BStr)] string fileName, ref bool vbCancel);
    
    [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
    void AfterDocumentOpen([In()] bool vbCancel);
    
    [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
    void BeforeDocumentSave([In()] [MarshalAs(UnmanagedType.BStr)] string fileName, ref bool vbCancel);
    
    [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
    void AfterDocumentSave([In()] bool vbCancel);
    
    [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
    void BeforeDocumentClose(ref bool vbCancel);
    
    [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
    void AfterDocumentClose([In()] bool vbCancel);
    
    [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
    void BeforeApplicationExit(ref bool vbCancel);
    
    [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
    void ApplicationExitCanceled();
    
    [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
    void BeforeDockableControlNew(ref bool vbCancel);
    
    /// <summary>
    /// The After variant also passes the control as IDispatch, and it receives the flag by value.
    /// </summary>
    [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
    void AfterDockableControlNew([In()] [MarshalAs(UnmanagedType.IDispatch)] object pDockableControl, [In()] bool vbCancel);
    
    [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
    void BeforeDockableControlDelete([In()] [MarshalAs(UnmanagedType.IDispatch)] object pDockableControl, ref bool vbCancel);
    
    [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
    void AfterDockableControlDelete([In()] [MarshalAs(UnmanagedType.IDispatch)] object pDockableControl, [In()] bool vbCancel);
    
    [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
    void BeforeDockableControlShow([In()] [MarshalAs(UnmanagedType.IDispatch)] object pDockableControl, ref bool vbCancel);
    
    [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
    void AfterDockableControlShow([In()] [MarshalAs(UnmanagedType.IDispatch)] object pDockableControl, [In()] bool vbCancel);
    
    [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
    void BeforeDockableControlHide([In()] [MarshalAs(UnmanagedType.IDispatch)] object pDockableControl, ref bool vbCancel);
    
    [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
    void AfterDockableControlHide([In()] [MarshalAs(UnmanagedType.IDispatch)] object pDockableControl, [In()] bool vbCancel);
    
    [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
    void DockableControlGotFocus([In()] [MarshalAs(UnmanagedType.IDispatch)] object pDockableControl);
    
    /// <summary>
    /// x and y are doubles passed by value; only vbCancel travels back to the caller.
    /// </summary>
    [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
    void OverrideMapWindowPopUpMenu([In()] [MarshalAs(UnmanagedType.IDispatch)] object pMapWindow, [In()] double x, [In()] double y, ref bool vbCancel);
    
    /// <summary>
    /// pLocatedObjectsCollection arrives as an IDispatch wrapper; this is the only method here that
    /// carries a z coordinate.
    /// </summary>
    [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
    void OverrideMapWindowHover([In()] [MarshalAs(UnmanagedType.IDispatch)] object pMapWindow, [In()] [MarshalAs(UnmanagedType.IDispatch)] object pLocatedObjectsCollection, [In()] double x, [In()] double y, [In()] double z, ref bool vbCancel);
  }
}
