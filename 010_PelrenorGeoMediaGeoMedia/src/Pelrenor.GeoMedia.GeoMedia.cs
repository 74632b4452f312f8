/*
 * Connects .NET event handlers to a COM connection point found on the wrapped container object.
 * Adding a handler finds the connection point the first time it is needed. It then advises a new
 * sink helper that carries that one delegate, stores the returned cookie on the helper, and
 * records the helper in a list shared by every event. Removing a handler scans that list for the
 * first helper whose field for that event equals the delegate, unadvises it by cookie and drops it
 * from the list. When that helper was the only entry, the connection point is released and both
 * fields are set to null, so the next add goes through Init again. Every add and remove method
 * holds a Monitor lock on the provider instance while it works.
 */
namespace Pelrenor.GeoMedia.GeoMedia
{   
	using System.Runtime.InteropServices;

	/// <summary>Event provider wrapper for interface Pelrenor.GeoMedia.GeoMedia.IGMApplicationEvents.</summary>
	internal sealed partial class IGMApplicationEvents_EventProvider : IGMApplicationEvents_Event, System.IDisposable
	{
		/// <summary>
		/// Set once by the constructor and never replaced or released here; Init asks it for the
		/// connection point each time the provider has to connect again.
		/// </summary>
		private System.Runtime.InteropServices.UCOMIConnectionPointContainer m_ConnectionPointContainer;
		/// <summary>
		/// Helpers for all the events share this one list, told apart only by which delegate field
		/// is set. It is null before the first add and after the last removal, and its total Count
		/// decides when the connection point is released.
		/// </summary>
		private System.Collections.ArrayList m_aEventSinkHelpers;
		/// <summary>
		/// Null means there is no live connection, either not yet made or released after the last
		/// removal. The add methods test this field, not the list, to decide whether Init must run.
		/// </summary>
		private System.Runtime.InteropServices.UCOMIConnectionPoint m_ConnectionPoint;

		/// <summary>
		/// Runs only from add methods, inside their lock, when m_ConnectionPoint is null. It looks
		/// up the connection point and starts a new empty helper list. If FindConnectionPoint
		/// throws, m_ConnectionPoint stays null, so a later add tries the lookup again.
		/// </summary>
		private void Init()
		{
			System.Runtime.InteropServices.UCOMIConnectionPoint tmpIConnectionPoint = null;
			System.Guid tmpIID;
			// The interface ID that the connection point is looked up by, built from a fixed
			// 16-byte array through the Guid(byte[]) constructor. The sink helpers handed to
			// Advise are expected to answer for this same outgoing interface.
			tmpIID = new System.Guid(new byte[] {(byte)191, (byte)75, (byte)214, (byte)71, (byte)153, (byte)163, (byte)76, (byte)65, (byte)159, (byte)28, (byte)106, (byte)245, (byte)128, (byte)63, (byte)41, (byte)212});
			m_ConnectionPointContainer.FindConnectionPoint(ref tmpIID, out tmpIConnectionPoint);
			m_ConnectionPoint = ((System.Runtime.InteropServices.UCOMIConnectionPoint)(tmpIConnectionPoint));
			// A new list replaces any earlier one. That is sound because the remove methods set
			// the list to null in the same step that sets the connection point to null.
			m_aEventSinkHelpers = new System.Collections.ArrayList();
		}
		
		/// <summary>
		/// Every add method repeats these steps and differs only in which delegate field of the
		/// helper it sets. Each call makes its own helper and its own Advise connection, so two
		/// handlers for this event give two cookies, not one shared sink.
		/// </summary>
		public void add_OverrideMapWindowHover(IGMApplicationEvents_OverrideMapWindowHoverEventHandler TheDelegate)
		{
			// The lock is taken on the provider object itself. Any outside code that locks the
			// same instance will contend with subscription changes.
			System.Threading.Monitor.Enter(this);
			try
			{
				// The connection is made lazily, so constructing the provider makes no COM call at
				// all.
				if (m_ConnectionPoint == null)
				{
					Init();
				}
				// One helper per subscription lets the remove method undo exactly one subscription
				// by that helper's own cookie.
				IGMApplicationEvents_SinkHelper eventSinkHelper = new IGMApplicationEvents_SinkHelper();
				int cookie;
				// Advise runs before the helper goes into the list. If Advise throws, the list is
				// unchanged and finally still releases the lock. The connection point holds a
				// reference to the sink until Unadvise, so the helper stays reachable through COM
				// as well as through the list.
				m_ConnectionPoint.Advise(eventSinkHelper, out cookie);
				// The cookie means nothing except to Unadvise, and only this helper's cookie can
				// end its connection. No other caller can read it before this assignment, because
				// the lock is held.
				eventSinkHelper.m_dwCookie = cookie;
				// This is the field that remove_OverrideMapWindowHover compares against. Helpers
				// made for other events are skipped there because this field is null on them.
				eventSinkHelper.m_OverrideMapWindowHoverDelegate = TheDelegate;
				m_aEventSinkHelpers.Add(eventSinkHelper);
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}
		
		/// <summary>
		/// Removes at most one subscription per call, the first matching helper in list order,
		/// which is the oldest one. A delegate that was never added, or that was added only for
		/// another event, matches nothing, and the method returns with the list and the connection
		/// unchanged.
		/// </summary>
		public void remove_OverrideMapWindowHover(IGMApplicationEvents_OverrideMapWindowHoverEventHandler TheDelegate)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				// No add has happened yet, or the last helper was already removed, so there is
				// nothing to unadvise.
				if (m_aEventSinkHelpers == null)
				{
					return;
				}
				// The Count is read before any removal and covers helpers for every event, not
				// just this one. The loop breaks right after RemoveAt, so the count that is now
				// out of date is never used to index the list again.
				int eventCount = m_aEventSinkHelpers.Count;
				for (int index = 0; index < eventCount; index++)
				{
					IGMApplicationEvents_SinkHelper eventSinkHelper = ((IGMApplicationEvents_SinkHelper)(m_aEventSinkHelpers[index]));
					// Helpers created for other events leave this field null. Without this check,
					// Equals would be called on a null reference.
					if (eventSinkHelper.m_OverrideMapWindowHoverDelegate != null)
					{
						// Delegate equality compares target and method, so a separately created
						// delegate for the same instance method still matches. A combined
						// multicast delegate matches only an equal combined delegate. Equals(null)
						// is false, so passing null removes nothing.
						if (eventSinkHelper.m_OverrideMapWindowHoverDelegate.Equals(TheDelegate))
						{
							// RemoveAt shifts later helpers down one index. That is harmless here
							// because the loop stops at the break below.
							m_aEventSinkHelpers.RemoveAt(index);
							m_ConnectionPoint.Unadvise(eventSinkHelper.m_dwCookie);
							// This compares the count from before the removal. Example: the list
							// holds [hover helper, popup helper], so eventCount is 2. Removing the
							// hover handler leaves the connection open. Removing the popup handler
							// afterwards sees a count of 1 and tears the connection down.
							if (eventCount == 1)
							{
								// The runtime callable wrapper is released and the field is
								// cleared, so no later code uses the released object through it.
								// The next add then finds null and calls Init again on the same
								// container.
								System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
								m_ConnectionPoint = null;
								m_aEventSinkHelpers = null;
							}
							// Stops after the first match. A delegate subscribed twice needs two
							// remove calls.
							break;
						}
					}
				}
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}
		
		/// <summary>
		/// The lock covers both Init and Advise. When two threads subscribe first at the same time,
		/// only one of them runs Init; the other then finds the connection point set and only
		/// advises its own helper.
		/// </summary>
		public void add_OverrideMapWindowPopUpMenu(IGMApplicationEvents_OverrideMapWindowPopUpMenuEventHandler TheDelegate)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				if (m_ConnectionPoint == null)
				{
					Init();
				}
				IGMApplicationEvents_SinkHelper eventSinkHelper = new IGMApplicationEvents_SinkHelper();
				int cookie;
				m_ConnectionPoint.Advise(eventSinkHelper, out cookie);
				eventSinkHelper.m_dwCookie = cookie;
				// Only the popup-menu field is set on this helper. It therefore shares the
				// connection point with helpers for other events while staying separate in the
				// list.
				eventSinkHelper.m_OverrideMapWindowPopUpMenuDelegate = TheDelegate;
				m_aEventSinkHelpers.Add(eventSinkHelper);
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}
		
		/// <summary>
		/// Example: the list holds one hover helper, and this method is called with that same
		/// delegate. The hover helper's popup field is null, so nothing matches, and the hover
		/// subscription and the connection stay in place.
		/// </summary>
		public void remove_OverrideMapWindowPopUpMenu(IGMApplicationEvents_OverrideMapWindowPopUpMenuEventHandler TheDelegate)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				if (m_aEventSinkHelpers == null)
				{
					return;
				}
				int eventCount = m_aEventSinkHelpers.Count;
				for (int index = 0; index < eventCount; index++)
				{
					IGMApplicationEvents_SinkHelper eventSinkHelper = ((IGMApplicationEvents_SinkHelper)(m_aEventSinkHelpers[index]));
					// The null check lets helpers for hover or any other event pass through the
					// scan untouched.
					if (eventSinkHelper.m_OverrideMapWindowPopUpMenuDelegate != null)
					{
						if (eventSinkHelper.m_OverrideMapWindowPopUpMenuDelegate.Equals(TheDelegate))
						{
							m_aEventSinkHelpers.RemoveAt(index);
							m_ConnectionPoint.Unadvise(eventSinkHelper.m_dwCookie);
							if (eventCount == 1)
							{
								System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
								m_ConnectionPoint = null;
								m_aEventSinkHelpers = null;
							}
							break;
						}
					}
				}
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}
		
		/// <summary>
		/// Adding the same delegate twice creates two helpers and two Advise connections with
		/// different cookies. Each later call to remove_DockableControlGotFocus undoes one of them.
		/// </summary>
		public void add_DockableControlGotFocus(IGMApplicationEvents_DockableControlGotFocusEventHandler TheDelegate)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				if (m_ConnectionPoint == null)
				{
					Init();
				}
				IGMApplicationEvents_SinkHelper eventSinkHelper = new IGMApplicationEvents_SinkHelper();
				int cookie;
				m_ConnectionPoint.Advise(eventSinkHelper, out cookie);
				eventSinkHelper.m_dwCookie = cookie;
				eventSinkHelper.m_DockableControlGotFocusDelegate = TheDelegate;
				m_aEventSinkHelpers.Add(eventSinkHelper);
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}
		
		/// <summary>
		/// The match is looked up by position, scanning from index 0. For duplicate subscriptions,
		/// the helper added first is unadvised first.
		/// </summary>
		public void remove_DockableControlGotFocus(IGMApplicationEvents_DockableControlGotFocusEventHandler TheDelegate)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				if (m_aEventSinkHelpers == null)
				{
					return;
				}
				int eventCount = m_aEventSinkHelpers.Count;
				for (int index = 0; index < eventCount; index++)
				{
					IGMApplicationEvents_SinkHelper eventSinkHelper = ((IGMApplicationEvents_SinkHelper)(m_aEventSinkHelpers[index]));
					if (eventSinkHelper.m_DockableControlGotFocusDelegate != null)
					{
						if (eventSinkHelper.m_DockableControlGotFocusDelegate.Equals(TheDelegate))
						{
							// The helper leaves the list before Unadvise. If Unadvise throws, the
							// list no longer holds it, and finally still releases the lock.
							m_aEventSinkHelpers.RemoveAt(index);
							m_ConnectionPoint.Unadvise(eventSinkHelper.m_dwCookie);
							if (eventCount == 1)
							{
								System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
								m_ConnectionPoint = null;
								m_aEventSinkHelpers = null;
							}
							break;
						}
					}
				}
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}
		
		/// <summary>
		/// The cookie returned by Advise is kept only on the helper. The list stores helpers rather
		/// than cookies, so removal has to find the helper first.
		/// </summary>
		public void add_AfterDockableControlHide(IGMApplicationEvents_AfterDockableControlHideEventHandler TheDelegate)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				if (m_ConnectionPoint == null)
				{
					Init();
				}
				IGMApplicationEvents_SinkHelper eventSinkHelper = new IGMApplicationEvents_SinkHelper();
				int cookie;
				m_ConnectionPoint.Advise(eventSinkHelper, out cookie);
				eventSinkHelper.m_dwCookie = cookie;
				eventSinkHelper.m_AfterDockableControlHideDelegate = TheDelegate;
				m_aEventSinkHelpers.Add(eventSinkHelper);
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}
		
		/// <summary>
		/// Example with three helpers [show, hide, hide] for AfterDockableControlShow and
		/// AfterDockableControlHide: eventCount is 3. Removing the first hide handler unadvises
		/// index 1 and keeps the connection, because 3 is not 1.
		/// </summary>
		public void remove_AfterDockableControlHide(IGMApplicationEvents_AfterDockableControlHideEventHandler TheDelegate)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				if (m_aEventSinkHelpers == null)
				{
					return;
				}
				int eventCount = m_aEventSinkHelpers.Count;
				for (int index = 0; index < eventCount; index++)
				{
					IGMApplicationEvents_SinkHelper eventSinkHelper = ((IGMApplicationEvents_SinkHelper)(m_aEventSinkHelpers[index]));
					if (eventSinkHelper.m_AfterDockableControlHideDelegate != null)
					{
						if (eventSinkHelper.m_AfterDockableControlHideDelegate.Equals(TheDelegate))
						{
							m_aEventSinkHelpers.RemoveAt(index);
							m_ConnectionPoint.Unadvise(eventSinkHelper.m_dwCookie);
							if (eventCount == 1)
							{
								System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
								m_ConnectionPoint = null;
								m_aEventSinkHelpers = null;
							}
							break;
						}
					}
				}
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}
		
		/// <summary>
		/// New helpers are added at the end of the list, so list order is subscription order across
		/// all events.
		/// </summary>
		public void add_BeforeDockableControlHide(IGMApplicationEvents_BeforeDockableControlHideEventHandler TheDelegate)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				if (m_ConnectionPoint == null)
				{
					Init();
				}
				IGMApplicationEvents_SinkHelper eventSinkHelper = new IGMApplicationEvents_SinkHelper();
				int cookie;
				m_ConnectionPoint.Advise(eventSinkHelper, out cookie);
				eventSinkHelper.m_dwCookie = cookie;
				eventSinkHelper.m_BeforeDockableControlHideDelegate = TheDelegate;
				m_aEventSinkHelpers.Add(eventSinkHelper);
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}
		
		/// <summary>
		/// A null argument matches no helper, because Equals(null) is false for any non-null
		/// delegate. The call then only takes and releases the lock.
		/// </summary>
		public void remove_BeforeDockableControlHide(IGMApplicationEvents_BeforeDockableControlHideEventHandler TheDelegate)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				if (m_aEventSinkHelpers == null)
				{
					return;
				}
				int eventCount = m_aEventSinkHelpers.Count;
				for (int index = 0; index < eventCount; index++)
				{
					IGMApplicationEvents_SinkHelper eventSinkHelper = ((IGMApplicationEvents_SinkHelper)(m_aEventSinkHelpers[index]));
					if (eventSinkHelper.m_BeforeDockableControlHideDelegate != null)
					{
						// A delegate combined from the same handlers in a different order is not
						// equal, so it does not match here.
						if (eventSinkHelper.m_BeforeDockableControlHideDelegate.Equals(TheDelegate))
						{
							m_aEventSinkHelpers.RemoveAt(index);
							m_ConnectionPoint.Unadvise(eventSinkHelper.m_dwCookie);
							if (eventCount == 1)
							{
								System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
								m_ConnectionPoint = null;
								m_aEventSinkHelpers = null;
							}
							break;
						}
					}
				}
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}
		
		/// <summary>
		/// A null TheDelegate still creates an advised helper with a null field. The remove methods
		/// skip null fields, so no remove call can unadvise that helper. It still adds to the
		/// list's Count, which keeps the connection point from reaching the eventCount == 1
		/// release.
		/// </summary>
		public void add_AfterDockableControlShow(IGMApplicationEvents_AfterDockableControlShowEventHandler TheDelegate)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				if (m_ConnectionPoint == null)
				{
					Init();
				}
				IGMApplicationEvents_SinkHelper eventSinkHelper = new IGMApplicationEvents_SinkHelper();
				int cookie;
				m_ConnectionPoint.Advise(eventSinkHelper, out cookie);
				eventSinkHelper.m_dwCookie = cookie;
				eventSinkHelper.m_AfterDockableControlShowDelegate = TheDelegate;
				m_aEventSinkHelpers.Add(eventSinkHelper);
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}
		
		/// <summary>
		/// The early return for a null list also runs through finally, so the Monitor is always
		/// exited.
		/// </summary>
		public void remove_AfterDockableControlShow(IGMApplicationEvents_AfterDockableControlShowEventHandler TheDelegate)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				if (m_aEventSinkHelpers == null)
				{
					return;
				}
				int eventCount = m_aEventSinkHelpers.Count;
				for (int index = 0; index < eventCount; index++)
				{
					IGMApplicationEvents_SinkHelper eventSinkHelper = ((IGMApplicationEvents_SinkHelper)(m_aEventSinkHelpers[index]));
					if (eventSinkHelper.m_AfterDockableControlShowDelegate != null)
					{
						if (eventSinkHelper.m_AfterDockableControlShowDelegate.Equals(TheDelegate))
						{
							m_aEventSinkHelpers.RemoveAt(index);
							m_ConnectionPoint.Unadvise(eventSinkHelper.m_dwCookie);
							// When this is the last helper, the list is emptied by RemoveAt and
							// then dropped entirely by setting it to null.
							if (eventCount == 1)
							{
								System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
								m_ConnectionPoint = null;
								m_aEventSinkHelpers = null;
							}
							break;
						}
					}
				}
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}
		
		/// <summary>
		/// After a full release, this add re-runs Init. Init calls FindConnectionPoint again on the
		/// container stored by the constructor and gets a new connection point and list.
		/// </summary>
		public void add_BeforeDockableControlShow(IGMApplicationEvents_BeforeDockableControlShowEventHandler TheDelegate)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				if (m_ConnectionPoint == null)
				{
					Init();
				}
				IGMApplicationEvents_SinkHelper eventSinkHelper = new IGMApplicationEvents_SinkHelper();
				int cookie;
				m_ConnectionPoint.Advise(eventSinkHelper, out cookie);
				eventSinkHelper.m_dwCookie = cookie;
				eventSinkHelper.m_BeforeDockableControlShowDelegate = TheDelegate;
				m_aEventSinkHelpers.Add(eventSinkHelper);
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}
		
		/// <summary>
		/// A later remove call for any event after the teardown finds the list null and returns
		/// without touching COM.
		/// </summary>
		public void remove_BeforeDockableControlShow(IGMApplicationEvents_BeforeDockableControlShowEventHandler TheDelegate)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				if (m_aEventSinkHelpers == null)
				{
					return;
				}
				int eventCount = m_aEventSinkHelpers.Count;
				for (int index = 0; index < eventCount; index++)
				{
					IGMApplicationEvents_SinkHelper eventSinkHelper = ((IGMApplicationEvents_SinkHelper)(m_aEventSinkHelpers[index]));
					if (eventSinkHelper.m_BeforeDockableControlShowDelegate != null)
					{
						if (eventSinkHelper.m_BeforeDockableControlShowDelegate.Equals(TheDelegate))
						{
							m_aEventSinkHelpers.RemoveAt(index);
							m_ConnectionPoint.Unadvise(eventSinkHelper.m_dwCookie);
							if (eventCount == 1)
							{
								// After ReleaseComObject this wrapper must not be used again,
								// which is why the field is set to null right after.
								System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
								m_ConnectionPoint = null;
								m_aEventSinkHelpers = null;
							}
							break;
						}
					}
				}
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}
		
		/// <summary>
		/// Monitor locks are re-entrant. A handler that runs on the same thread while this lock is
		/// held could subscribe again without deadlocking.
		/// </summary>
		public void add_AfterDockableControlDelete(IGMApplicationEvents_AfterDockableControlDeleteEventHandler TheDelegate)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				if (m_ConnectionPoint == null)
				{
					Init();
				}
				IGMApplicationEvents_SinkHelper eventSinkHelper = new IGMApplicationEvents_SinkHelper();
				int cookie;
				m_ConnectionPoint.Advise(eventSinkHelper, out cookie);
				eventSinkHelper.m_dwCookie = cookie;
				// The delete-event field is what remove_AfterDockableControlDelete matches on. Any
				// earlier helper holding the same delegate for another event is a separate
				// subscription.
				eventSinkHelper.m_AfterDockableControlDeleteDelegate = TheDelegate;
				m_aEventSinkHelpers.Add(eventSinkHelper);
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}
		
		/// <summary>
		/// Removing the handler for one event never touches helpers for the paired before or after
		/// event, even when both hold the same delegate object.
		/// </summary>
		public void remove_AfterDockableControlDelete(IGMApplicationEvents_AfterDockableControlDeleteEventHandler TheDelegate)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				if (m_aEventSinkHelpers == null)
				{
					return;
				}
				int eventCount = m_aEventSinkHelpers.Count;
				for (int index = 0; index < eventCount; index++)
				{
					IGMApplicationEvents_SinkHelper eventSinkHelper = ((IGMApplicationEvents_SinkHelper)(m_aEventSinkHelpers[index]));
					if (eventSinkHelper.m_AfterDockableControlDeleteDelegate != null)
					{
						if (eventSinkHelper.m_AfterDockableControlDeleteDelegate.Equals(TheDelegate))
						{
							m_aEventSinkHelpers.RemoveAt(index);
							m_ConnectionPoint.Unadvise(eventSinkHelper.m_dwCookie);
							if (eventCount == 1)
							{
								System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
								m_ConnectionPoint = null;
								m_aEventSinkHelpers = null;
							}
							break;
						}
					}
				}
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}
		
		/// <summary>
		/// The steps match the other add methods. The delegate lands in
		/// m_BeforeDockableControlDeleteDelegate, and the helper shares the single connection point
		/// used by every event.
		/// </summary>
		public void add_BeforeDockableControlDelete(IGMApplicationEvents_BeforeDockableControlDeleteEventHandler TheDelegate)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				if (m_ConnectionPoint == null)
				{
					Init();
				}
				IGMApplicationEvents_SinkHelper eventSinkHelper = new IGMApplicationEvents_SinkHelper();
				int cookie;
				m_ConnectionPoint.Advise(eventSinkHelper, out cookie);
				eventSinkHelper.m_dwCookie = cookie;
				eventSinkHelper.m_BeforeDockableControlDeleteDelegate = TheDelegate;
				m_aEventSinkHelpers.Add(eventSinkHelper);
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}
		
		/// <summary>
		/// The scan visits at most the number of helpers counted at entry and stops at the first
		/// helper whose before-delete field equals the argument.
		/// </summary>
		public void remove_BeforeDockableControlDelete(IGMApplicationEvents_BeforeDockableControlDeleteEventHandler TheDelegate)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				if (m_aEventSinkHelpers == null)
				{
					return;
				}
				int eventCount = m_aEventSinkHelpers.Count;
				for (int index = 0; index < eventCount; index++)
				{
					IGMApplicationEvents_SinkHelper eventSinkHelper = ((IGMApplicationEvents_SinkHelper)(m_aEventSinkHelpers[index]));
					if (eventSinkHelper.m_BeforeDockableControlDeleteDelegate != null)
					{
						if (eventSinkHelper.m_BeforeDockableControlDeleteDelegate.Equals(TheDelegate))
						{
							m_aEventSinkHelpers.RemoveAt(index);
							m_ConnectionPoint.Unadvise(eventSinkHelper.m_dwCookie);
							if (eventCount == 1)
							{
								System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
								m_ConnectionPoint = null;
								m_aEventSinkHelpers = null;
							}
							break;
						}
					}
				}
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}
		
		/// <summary>
		/// The Advise call can throw if the connection point rejects the sink. In that case no
		/// helper is recorded, but the connection point found by Init stays set for later adds.
		/// </summary>
		public void add_AfterDockableControlNew(IGMApplicationEvents_AfterDockableControlNewEventHandler TheDelegate)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				if (m_ConnectionPoint == null)
				{
					Init();
				}
				IGMApplicationEvents_SinkHelper eventSinkHelper = new IGMApplicationEvents_SinkHelper();
				int cookie;
				m_ConnectionPoint.Advise(eventSinkHelper, out cookie);
				eventSinkHelper.m_dwCookie = cookie;
				eventSinkHelper.m_AfterDockableControlNewDelegate = TheDelegate;
				m_aEventSinkHelpers.Add(eventSinkHelper);
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}
		
		/// <summary>
		/// Example: the list is [new helper A], so eventCount is 1. Removing A unadvises it,
		/// releases the connection point and sets both fields to null. An add for any event
		/// afterwards starts from Init.
		/// </summary>
		public void remove_AfterDockableControlNew(IGMApplicationEvents_AfterDockableControlNewEventHandler TheDelegate)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				if (m_aEventSinkHelpers == null)
				{
					return;
				}
				int eventCount = m_aEventSinkHelpers.Count;
				for (int index = 0; index < eventCount; index++)
				{
					IGMApplicationEvents_SinkHelper eventSinkHelper = ((IGMApplicationEvents_SinkHelper)(m_aEventSinkHelpers[index]));
					if (eventSinkHelper.m_AfterDockableControlNewDelegate != null)
					{
						if (eventSinkHelper.m_AfterDockableControlNewDelegate.Equals(TheDelegate))
						{
							m_aEventSinkHelpers.RemoveAt(index);
							m_ConnectionPoint.Unadvise(eventSinkHelper.m_dwCookie);
							if (eventCount == 1)
							{
								System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
								m_ConnectionPoint = null;
								m_aEventSinkHelpers = null;
							}
							break;
						}
					}
				}
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}
		
		/// <summary>
		/// The delegate instance is stored as passed. Unsubscribing later only needs a delegate
		/// equal to it, not the same object.
		/// </summary>
		public void add_BeforeDockableControlNew(IGMApplicationEvents_BeforeDockableControlNewEventHandler TheDelegate)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				if (m_ConnectionPoint == null)
				{
					Init();
				}
				IGMApplicationEvents_SinkHelper eventSinkHelper = new IGMApplicationEvents_SinkHelper();
				int cookie;
				m_ConnectionPoint.Advise(eventSinkHelper, out cookie);
				eventSinkHelper.m_dwCookie = cookie;
				eventSinkHelper.m_BeforeDockableControlNewDelegate = TheDelegate;
				m_aEventSinkHelpers.Add(eventSinkHelper);
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}
		
		/// <summary>
		/// This runs under the same lock as the add methods, so a removal never sees a helper whose
		/// cookie is not yet assigned.
		/// </summary>
		public void remove_BeforeDockableControlNew(IGMApplicationEvents_BeforeDockableControlNewEventHandler TheDelegate)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				if (m_aEventSinkHelpers == null)
				{
					return;
				}
				int eventCount = m_aEventSinkHelpers.Count;
				for (int index = 0; index < eventCount; index++)
				{
					IGMApplicationEvents_SinkHelper eventSinkHelper = ((IGMApplicationEvents_SinkHelper)(m_aEventSinkHelpers[index]));
					if (eventSinkHelper.m_BeforeDockableControlNewDelegate != null)
					{
						if (eventSinkHelper.m_BeforeDockableControlNewDelegate.Equals(TheDelegate))
						{
							m_aEventSinkHelpers.RemoveAt(index);
							m_ConnectionPoint.Unadvise(eventSinkHelper.m_dwCookie);
							if (eventCount == 1)
							{
								System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
								m_ConnectionPoint = null;
								m_aEventSinkHelpers = null;
							}
							break;
						}
					}
				}
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}
		
		/// <summary>
		/// The helper is built, advised and recorded in one locked block. Another thread's remove
		/// call sees either no helper or a complete one.
		/// </summary>
		public void add_ApplicationExitCanceled(IGMApplicationEvents_ApplicationExitCanceledEventHandler TheDelegate)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				if (m_ConnectionPoint == null)
				{
					Init();
				}
				IGMApplicationEvents_SinkHelper eventSinkHelper = new IGMApplicationEvents_SinkHelper();
				int cookie;
				m_ConnectionPoint.Advise(eventSinkHelper, out cookie);
				eventSinkHelper.m_dwCookie = cookie;
				eventSinkHelper.m_ApplicationExitCanceledDelegate = TheDelegate;
				m_aEventSinkHelpers.Add(eventSinkHelper);
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}
		
		/// <summary>
		/// Example with BeforeApplicationExit handler A and ApplicationExitCanceled handler B added
		/// in that order: the list is [hA, hB]. Removing B skips hA because its canceled field is
		/// null, removes index 1 and unadvises it. eventCount was 2, so the connection stays.
		/// </summary>
		public void remove_ApplicationExitCanceled(IGMApplicationEvents_ApplicationExitCanceledEventHandler TheDelegate)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				if (m_aEventSinkHelpers == null)
				{
					return;
				}
				int eventCount = m_aEventSinkHelpers.Count;
				for (int index = 0; index < eventCount; index++)
				{
					IGMApplicationEvents_SinkHelper eventSinkHelper = ((IGMApplicationEvents_SinkHelper)(m_aEventSinkHelpers[index]));
					if (eventSinkHelper.m_ApplicationExitCanceledDelegate != null)
					{
						if (eventSinkHelper.m_ApplicationExitCanceledDelegate.Equals(TheDelegate))
						{
							m_aEventSinkHelpers.RemoveAt(index);
							m_ConnectionPoint.Unadvise(eventSinkHelper.m_dwCookie);
							if (eventCount == 1)
							{
								System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
								m_ConnectionPoint = null;
								m_aEventSinkHelpers = null;
							}
							break;
						}
					}
				}
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}
		
		/// <summary>
		/// Subscribing here after ApplicationExitCanceled handlers exist reuses their connection
		/// point, and only a new Advise and cookie are added.
		/// </summary>
		public void add_BeforeApplicationExit(IGMApplicationEvents_BeforeApplicationExitEventHandler TheDelegate)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				if (m_ConnectionPoint == null)
				{
					Init();
				}
				IGMApplicationEvents_SinkHelper eventSinkHelper = new IGMApplicationEvents_SinkHelper();
				int cookie;
				m_ConnectionPoint.Advise(eventSinkHelper, out cookie);
				eventSinkHelper.m_dwCookie = cookie;
				eventSinkHelper.m_BeforeApplicationExitDelegate = TheDelegate;
				m_aEventSinkHelpers.Add(eventSinkHelper);
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}
		
		/// <summary>
		/// The released state is reached only when the list held exactly one helper, however many
		/// distinct events were ever subscribed.
		/// </summary>
		public void remove_BeforeApplicationExit(IGMApplicationEvents_BeforeApplicationExitEventHandler TheDelegate)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				if (m_aEventSinkHelpers == null)
				{
					return;
				}
				int eventCount = m_aEventSinkHelpers.Count;
				for (int index = 0; index < eventCount; index++)
				{
					IGMApplicationEvents_SinkHelper eventSinkHelper = ((IGMApplicationEvents_SinkHelper)(m_aEventSinkHelpers[index]));
					if (eventSinkHelper.m_BeforeApplicationExitDelegate != null)
					{
						if (eventSinkHelper.m_BeforeApplicationExitDelegate.Equals(TheDelegate))
						{
							m_aEventSinkHelpers.RemoveAt(index);
							m_ConnectionPoint.Unadvise(eventSinkHelper.m_dwCookie);
							if (eventCount == 1)
							{
								System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
								m_ConnectionPoint = null;
								m_aEventSinkHelpers = null;
							}
							break;
						}
					}
				}
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}
		
		/// <summary>
		/// The helper's after-close field becomes the only link between this subscription and
		/// remove_AfterDocumentClose.
		/// </summary>
		public void add_AfterDocumentClose(IGMApplicationEvents_AfterDocumentCloseEventHandler TheDelegate)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				if (m_ConnectionPoint == null)
				{
					Init();
				}
				IGMApplicationEvents_SinkHelper eventSinkHelper = new IGMApplicationEvents_SinkHelper();
				int cookie;
				m_ConnectionPoint.Advise(eventSinkHelper, out cookie);
				eventSinkHelper.m_dwCookie = cookie;
				eventSinkHelper.m_AfterDocumentCloseDelegate = TheDelegate;
				m_aEventSinkHelpers.Add(eventSinkHelper);
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}
		
		/// <summary>
		/// Each successful call makes exactly one Unadvise call, with the cookie taken from the
		/// matched helper.
		/// </summary>
		public void remove_AfterDocumentClose(IGMApplicationEvents_AfterDocumentCloseEventHandler TheDelegate)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				if (m_aEventSinkHelpers == null)
				{
					return;
				}
				int eventCount = m_aEventSinkHelpers.Count;
				for (int index = 0; index < eventCount; index++)
				{
					IGMApplicationEvents_SinkHelper eventSinkHelper = ((IGMApplicationEvents_SinkHelper)(m_aEventSinkHelpers[index]));
					if (eventSinkHelper.m_AfterDocumentCloseDelegate != null)
					{
						if (eventSinkHelper.m_AfterDocumentCloseDelegate.Equals(TheDelegate))
						{
							m_aEventSinkHelpers.RemoveAt(index);
							m_ConnectionPoint.Unadvise(eventSinkHelper.m_dwCookie);
							if (eventCount == 1)
							{
								System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
								m_ConnectionPoint = null;
								m_aEventSinkHelpers = null;
							}
							break;
						}
					}
				}
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}
		
		/// <summary>
		/// Init runs only when the connection point is null. A list left over from before a release
		/// cannot be reused, because both fields are cleared together.
		/// </summary>
		public void add_BeforeDocumentClose(IGMApplicationEvents_BeforeDocumentCloseEventHandler TheDelegate)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				if (m_ConnectionPoint == null)
				{
					Init();
				}
				IGMApplicationEvents_SinkHelper eventSinkHelper = new IGMApplicationEvents_SinkHelper();
				int cookie;
				m_ConnectionPoint.Advise(eventSinkHelper, out cookie);
				eventSinkHelper.m_dwCookie = cookie;
				eventSinkHelper.m_BeforeDocumentCloseDelegate = TheDelegate;
				m_aEventSinkHelpers.Add(eventSinkHelper);
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}
		
		/// <summary>
		/// The match compares the before-close field only. A delegate added to AfterDocumentClose
		/// is not removed by this call.
		/// </summary>
		public void remove_BeforeDocumentClose(IGMApplicationEvents_BeforeDocumentCloseEventHandler TheDelegate)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				if (m_aEventSinkHelpers == null)
				{
					return;
				}
				int eventCount = m_aEventSinkHelpers.Count;
				for (int index = 0; index < eventCount; index++)
				{
					IGMApplicationEvents_SinkHelper eventSinkHelper = ((IGMApplicationEvents_SinkHelper)(m_aEventSinkHelpers[index]));
					if (eventSinkHelper.m_BeforeDocumentCloseDelegate != null)
					{
						if (eventSinkHelper.m_BeforeDocumentCloseDelegate.Equals(TheDelegate))
						{
							m_aEventSinkHelpers.RemoveAt(index);
							m_ConnectionPoint.Unadvise(eventSinkHelper.m_dwCookie);
							if (eventCount == 1)
							{
								System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
								m_ConnectionPoint = null;
								m_aEventSinkHelpers = null;
							}
							break;
						}
					}
				}
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}
		
		/// <summary>
		/// The add methods keep no index or cookie for the caller. Unsubscribing always goes
		/// through the delegate value.
		/// </summary>
		public void add_AfterDocumentSave(IGMApplicationEvents_AfterDocumentSaveEventHandler TheDelegate)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				if (m_ConnectionPoint == null)
				{
					Init();
				}
				IGMApplicationEvents_SinkHelper eventSinkHelper = new IGMApplicationEvents_SinkHelper();
				int cookie;
				m_ConnectionPoint.Advise(eventSinkHelper, out cookie);
				eventSinkHelper.m_dwCookie = cookie;
				eventSinkHelper.m_AfterDocumentSaveDelegate = TheDelegate;
				m_aEventSinkHelpers.Add(eventSinkHelper);
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}
		
		/// <summary>
		/// When no helper matches, the loop runs through all eventCount entries and exits without
		/// changing any state.
		/// </summary>
		public void remove_AfterDocumentSave(IGMApplicationEvents_AfterDocumentSaveEventHandler TheDelegate)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				if (m_aEventSinkHelpers == null)
				{
					return;
				}
				int eventCount = m_aEventSinkHelpers.Count;
				for (int index = 0; index < eventCount; index++)
				{
					IGMApplicationEvents_SinkHelper eventSinkHelper = ((IGMApplicationEvents_SinkHelper)(m_aEventSinkHelpers[index]));
					if (eventSinkHelper.m_AfterDocumentSaveDelegate != null)
					{
						if (eventSinkHelper.m_AfterDocumentSaveDelegate.Equals(TheDelegate))
						{
							m_aEventSinkHelpers.RemoveAt(index);
							m_ConnectionPoint.Unadvise(eventSinkHelper.m_dwCookie);
							if (eventCount == 1)
							{
								System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
								m_ConnectionPoint = null;
								m_aEventSinkHelpers = null;
							}
							break;
						}
					}
				}
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}
		
		/// <summary>
		/// The provider instance serves as both the lock object and the event source. The lock is
		/// held only for the length of this add.
		/// </summary>
		public void add_BeforeDocumentSave(IGMApplicationEvents_BeforeDocumentSaveEventHandler TheDelegate)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				if (m_ConnectionPoint == null)
				{
					Init();
				}
				IGMApplicationEvents_SinkHelper eventSinkHelper = new IGMApplicationEvents_SinkHelper();
				int cookie;
				m_ConnectionPoint.Advise(eventSinkHelper, out cookie);
				eventSinkHelper.m_dwCookie = cookie;
				eventSinkHelper.m_BeforeDocumentSaveDelegate = TheDelegate;
				m_aEventSinkHelpers.Add(eventSinkHelper);
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}
		
		/// <summary>
		/// Removing from the list inside a for loop is allowed here only because the loop ends with
		/// break right after the removal.
		/// </summary>
		public void remove_BeforeDocumentSave(IGMApplicationEvents_BeforeDocumentSaveEventHandler TheDelegate)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				if (m_aEventSinkHelpers == null)
				{
					return;
				}
				int eventCount = m_aEventSinkHelpers.Count;
				for (int index = 0; index < eventCount; index++)
				{
					IGMApplicationEvents_SinkHelper eventSinkHelper = ((IGMApplicationEvents_SinkHelper)(m_aEventSinkHelpers[index]));
					if (eventSinkHelper.m_BeforeDocumentSaveDelegate != null)
					{
						if (eventSinkHelper.m_BeforeDocumentSaveDelegate.Equals(TheDelegate))
						{
							m_aEventSinkHelpers.RemoveAt(index);
							m_ConnectionPoint.Unadvise(eventSinkHelper.m_dwCookie);
							if (eventCount == 1)
							{
								System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
								m_ConnectionPoint = null;
								m_aEventSinkHelpers = null;
							}
							break;
						}
					}
				}
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}
		
		/// <summary>
		/// A first subscription to AfterDocumentOpen can be the call that connects, if no other
		/// event has a handler at the moment.
		/// </summary>
		public void add_AfterDocumentOpen(IGMApplicationEvents_AfterDocumentOpenEventHandler TheDelegate)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				if (m_ConnectionPoint == null)
				{
					Init();
				}
				IGMApplicationEvents_SinkHelper eventSinkHelper = new IGMApplicationEvents_SinkHelper();
				int cookie;
				m_ConnectionPoint.Advise(eventSinkHelper, out cookie);
				eventSinkHelper.m_dwCookie = cookie;
				eventSinkHelper.m_AfterDocumentOpenDelegate = TheDelegate;
				m_aEventSinkHelpers.Add(eventSinkHelper);
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}
		
		/// <summary>
		/// When this removes the last helper, the teardown also clears the list used by all other
		/// events, which is empty at that point.
		/// </summary>
		public void remove_AfterDocumentOpen(IGMApplicationEvents_AfterDocumentOpenEventHandler TheDelegate)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				if (m_aEventSinkHelpers == null)
				{
					return;
				}
				int eventCount = m_aEventSinkHelpers.Count;
				for (int index = 0; index < eventCount; index++)
				{
					IGMApplicationEvents_SinkHelper eventSinkHelper = ((IGMApplicationEvents_SinkHelper)(m_aEventSinkHelpers[index]));
					if (eventSinkHelper.m_AfterDocumentOpenDelegate != null)
					{
						if (eventSinkHelper.m_AfterDocumentOpenDelegate.Equals(TheDelegate))
						{
							m_aEventSinkHelpers.RemoveAt(index);
							m_ConnectionPoint.Unadvise(eventSinkHelper.m_dwCookie);
							if (eventCount == 1)
							{
								System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
								m_ConnectionPoint = null;
								m_aEventSinkHelpers = null;
							}
							break;
						}
					}
				}
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}
		
		/// <summary>
		/// The before-open field stores the delegate that remove_BeforeDocumentOpen later compares
		/// by delegate equality.
		/// </summary>
		public void add_BeforeDocumentOpen(IGMApplicationEvents_BeforeDocumentOpenEventHandler TheDelegate)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				if (m_ConnectionPoint == null)
				{
					Init();
				}
				IGMApplicationEvents_SinkHelper eventSinkHelper = new IGMApplicationEvents_SinkHelper();
				int cookie;
				m_ConnectionPoint.Advise(eventSinkHelper, out cookie);
				eventSinkHelper.m_dwCookie = cookie;
				eventSinkHelper.m_BeforeDocumentOpenDelegate = TheDelegate;
				m_aEventSinkHelpers.Add(eventSinkHelper);
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}
		
		/// <summary>
		/// This follows the same removal path as the other remove methods, so the ordering,
		/// duplicate and teardown rules described above apply to BeforeDocumentOpen handlers too.
		/// </summary>
		public void remove_BeforeDocumentOpen(IGMApplicationEvents_BeforeDocumentOpenEventHandler TheDelegate)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				if (m_aEventSinkHelpers == null)
				{
					return;
				}
				int eventCount = m_aEventSinkHelpers.Count;
				for (int index = 0; index < eventCount; index++)
				{
					IGMApplicationEvents_SinkHelper eventSinkHelper = ((IGMApplicationEvents_SinkHelper)(m_aEventSinkHelpers[index]));
					if (eventSinkHelper.m_BeforeDocumentOpenDelegate != null)
					{
						if (eventSinkHelper.m_BeforeDocumentOpenDelegate.Equals(TheDelegate))
						{
							m_aEventSinkHelpers.RemoveAt(index);
							m_ConnectionPoint.Unadvise(eventSinkHelper.m_dwCookie);
							if (eventCount == 1)
							{
								System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
								m_ConnectionPoint = null;
								m_aEventSinkHelpers = null;
							}
							break;
						}
					}
				}
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}
		
		/// <summary>
		/// The argument must implement the connection point container interface, or the cast throws
		/// InvalidCastException. No COM call is made here; the connection waits for the first add.
		/// </summary>
		public IGMApplicationEvents_EventProvider(object theObject)
		{
			m_ConnectionPointContainer = ((System.Runtime.InteropServices.UCOMIConnectionPointContainer)(theObject));
		}
		
		/// <summary>
		/// Dispose neither unadvises any helper nor releases the connection point. Handlers stay
		/// connected until the matching remove methods are called.
		/// </summary>
		public void  Dispose()
		{
			// Finalize(); -- C# forbids calling it directly (CS0245); no finalizer is declared here
			// Suppressing finalization keeps the garbage collector from running the cleanup a
			// second time after Dispose has already done it.
			System.GC.SuppressFinalize(this);
		}
	}
}
