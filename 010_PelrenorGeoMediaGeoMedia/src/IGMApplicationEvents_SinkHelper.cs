/*
 * Receives application event callbacks through the IGMApplicationEvents interface and forwards
 * each one to a matching delegate held in a public field. Every method checks its field for null
 * and returns without doing anything when no handler is set. Callbacks that take a ref bool pass
 * it on as an out argument. A set handler must therefore assign the flag, and its value replaces
 * whatever the caller passed in. An unset handler leaves the flag as it came. Handlers are
 * attached by writing to the fields directly, and the constructor sets every field and the cookie
 * to null or zero.
 */
namespace Pelrenor.GeoMedia.GeoMedia
{
using System.Runtime.InteropServices.ComTypes;
using System.Runtime.InteropServices;

/// <summary>
/// With no class interface generated, COM clients reach this object only through the interfaces it
/// implements, here IGMApplicationEvents.
/// </summary>
[ClassInterface(ClassInterfaceType.None)]
public sealed class IGMApplicationEvents_SinkHelper : IGMApplicationEvents
{
  /// <summary>
  /// Each delegate field is public and writable, so any code holding the sink can swap or clear a
  /// handler at any time; a null field turns the matching callback into a no-op.
  /// </summary>
  public IGMApplicationEvents_OverrideMapWindowHoverEventHandler m_OverrideMapWindowHoverDelegate;
public IGMApplicationEvents_OverrideMapWindowPopUpMenuEventHandler m_OverrideMapWindowPopUpMenuDelegate;
public IGMApplicationEvents_DockableControlGotFocusEventHandler m_DockableControlGotFocusDelegate;
public IGMApplicationEvents_AfterDockableControlHideEventHandler m_AfterDockableControlHideDelegate;
public IGMApplicationEvents_BeforeDockableControlHideEventHandler m_BeforeDockableControlHideDelegate;
public IGMApplicationEvents_AfterDockableControlShowEventHandler m_AfterDockableControlShowDelegate;
public IGMApplicationEvents_BeforeDockableControlShowEventHandler m_BeforeDockableControlShowDelegate;
public IGMApplicationEvents_AfterDockableControlDeleteEventHandler m_AfterDockableControlDeleteDelegate;
public IGMApplicationEvents_BeforeDockableControlDeleteEventHandler m_BeforeDockableControlDeleteDelegate;
public IGMApplicationEvents_AfterDockableControlNewEventHandler m_AfterDockableControlNewDelegate;
public IGMApplicationEvents_BeforeDockableControlNewEventHandler m_BeforeDockableControlNewDelegate;
public IGMApplicationEvents_ApplicationExitCanceledEventHandler m_ApplicationExitCanceledDelegate;
public IGMApplicationEvents_BeforeApplicationExitEventHandler m_BeforeApplicationExitDelegate;
public IGMApplicationEvents_AfterDocumentCloseEventHandler m_AfterDocumentCloseDelegate;
public IGMApplicationEvents_BeforeDocumentCloseEventHandler m_BeforeDocumentCloseDelegate;
public IGMApplicationEvents_AfterDocumentSaveEventHandler m_AfterDocumentSaveDelegate;
public IGMApplicationEvents_BeforeDocumentSaveEventHandler m_BeforeDocumentSaveDelegate;
public IGMApplicationEvents_AfterDocumentOpenEventHandler m_AfterDocumentOpenDelegate;
public IGMApplicationEvents_BeforeDocumentOpenEventHandler m_BeforeDocumentOpenDelegate;
/// <summary>
/// Starts at zero and is neither read nor changed by any method in this class, so its value is
/// whatever code holding the sink stores here.
/// </summary>
public int m_dwCookie;
	/// <summary>
	/// Example: if the caller passes f as false and the handler assigns true, the caller sees true
	/// after return; with no handler set, f stays false.
	/// </summary>
	public void OverrideMapWindowHover(object a, object b, double c, double d, double e, ref bool f)
  {
    if(m_OverrideMapWindowHoverDelegate != null){ m_OverrideMapWindowHoverDelegate(a, b, c, d, e, out f); return; }
  }
	public void OverrideMapWindowPopUpMenu(object a, double b, double c, ref bool d)
  {
    // Same forwarding shape as the hover callback: the object, both doubles and the flag go to the
    // handler in the order received.
    if(m_OverrideMapWindowPopUpMenuDelegate != null){ m_OverrideMapWindowPopUpMenuDelegate(a, b, c, out d); return; }
  }
	public void DockableControlGotFocus(object a)
  {
    if(m_DockableControlGotFocusDelegate != null){ m_DockableControlGotFocusDelegate(a); return; }
  }
	public void AfterDockableControlHide(object a, bool b)
  {
    if(m_AfterDockableControlHideDelegate != null){ m_AfterDockableControlHideDelegate(a, b); return; }
  }
	public void BeforeDockableControlHide(object a, ref bool b)
  {
    if(m_BeforeDockableControlHideDelegate != null){ m_BeforeDockableControlHideDelegate(a, out b); return; }
  }
	public void AfterDockableControlShow(object a, bool b)
  {
    if(m_AfterDockableControlShowDelegate != null){ m_AfterDockableControlShowDelegate(a, b); return; }
  }
	public void BeforeDockableControlShow(object a, ref bool b)
  {
    if(m_BeforeDockableControlShowDelegate != null){ m_BeforeDockableControlShowDelegate(a, out b); return; }
  }
	public void AfterDockableControlDelete(object a, bool b)
  {
    if(m_AfterDockableControlDeleteDelegate != null){ m_AfterDockableControlDeleteDelegate(a, b); return; }
  }
	public void BeforeDockableControlDelete(object a, ref bool b)
  {
    if(m_BeforeDockableControlDeleteDelegate != null){ m_BeforeDockableControlDeleteDelegate(a, out b); return; }
  }
	public void AfterDockableControlNew(object a, bool b)
  {
    if(m_AfterDockableControlNewDelegate != null){ m_AfterDockableControlNewDelegate(a, b); return; }
  }
	/// <summary>
	/// Takes only the flag, so the handler gets no other argument and the value it assigns is all
	/// the caller reads back.
	/// </summary>
	public void BeforeDockableControlNew(ref bool a)
  {
    if(m_BeforeDockableControlNewDelegate != null){ m_BeforeDockableControlNewDelegate(out a); return; }
  }
	/// <summary>
	/// Has no arguments and no flag, so nothing flows back to the caller beyond the handler having
	/// run.
	/// </summary>
	public void ApplicationExitCanceled()
  {
    if(m_ApplicationExitCanceledDelegate != null){ m_ApplicationExitCanceledDelegate(); return; }
  }
	public void BeforeApplicationExit(ref bool a)
  {
    if(m_BeforeApplicationExitDelegate != null){ m_BeforeApplicationExitDelegate(out a); return; }
  }
	public void AfterDocumentClose(bool a)
  {
    if(m_AfterDocumentCloseDelegate != null){ m_AfterDocumentCloseDelegate(a); return; }
  }
	public void BeforeDocumentClose(ref bool a)
  {
    if(m_BeforeDocumentCloseDelegate != null){ m_BeforeDocumentCloseDelegate(out a); return; }
  }
	public void AfterDocumentSave(bool a)
  {
    if(m_AfterDocumentSaveDelegate != null){ m_AfterDocumentSaveDelegate(a); return; }
  }
	/// <summary>
	/// The string is handed to the handler as received, with no null or empty check made here.
	/// </summary>
	public void BeforeDocumentSave(string a, ref bool b)
  {
    if(m_BeforeDocumentSaveDelegate != null){ m_BeforeDocumentSaveDelegate(a, out b); return; }
  }
	public void AfterDocumentOpen(bool a)
  {
    if(m_AfterDocumentOpenDelegate != null){ m_AfterDocumentOpenDelegate(a); return; }
  }
	public void BeforeDocumentOpen(string a, ref bool b)
  {
    if(m_BeforeDocumentOpenDelegate != null){ m_BeforeDocumentOpenDelegate(a, out b); return; }
  }
	/// <summary>
	/// Internal, so only code in the same assembly can create a sink.
	/// </summary>
	internal IGMApplicationEvents_SinkHelper()
	{
	  // Fields already hold zero and null by default, so these writes only make the starting state
	  // explicit.
	  m_dwCookie = 0;
	  m_OverrideMapWindowHoverDelegate = null;
	  m_OverrideMapWindowPopUpMenuDelegate = null;
	  m_DockableControlGotFocusDelegate = null;
	  m_AfterDockableControlHideDelegate = null;
	  m_BeforeDockableControlHideDelegate = null;
	  m_AfterDockableControlShowDelegate = null;
	  m_BeforeDockableControlShowDelegate = null;
	  m_AfterDockableControlDeleteDelegate = null;
	  m_BeforeDockableControlDeleteDelegate = null;
	  m_AfterDockableControlNewDelegate = null;
	  m_BeforeDockableControlNewDelegate = null;
	  m_ApplicationExitCanceledDelegate = null;
	  m_BeforeApplicationExitDelegate = null;
	  m_AfterDocumentCloseDelegate = null;
	  m_BeforeDocumentCloseDelegate = null;
	  m_AfterDocumentSaveDelegate = null;
	  m_BeforeDocumentSaveDelegate = null;
	  m_AfterDocumentOpenDelegate = null;
	  m_BeforeDocumentOpenDelegate = null;
	}
}

}
