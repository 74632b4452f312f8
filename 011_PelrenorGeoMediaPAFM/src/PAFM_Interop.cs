/*
 * Connects COM connection-point events for attribute, feature and association-role event
 * interfaces to .NET delegates. Each event provider wraps an object cast to
 * UCOMIConnectionPointContainer and, on the first add_ call, looks up the connection point for its
 * event interface by IID. Every add_ call builds a new sink helper holding only that one delegate,
 * advises the sink on the connection point, stores the returned cookie in it and keeps it in a
 * list. The matching remove_ call finds the first sink whose delegate equals the handler,
 * unadvises it by cookie and, if it was the last sink, releases the connection point so the next
 * add_ starts over. The COM source calls the sink's interface methods, which forward to the stored
 * delegate when one is set.
 */
using System;
using System.Runtime.InteropServices;

namespace Pelrenor.GeoMedia.PAFM
{
	/// <summary>
	/// ClassInterfaceType.None stops the runtime from generating a class interface, so COM reaches
	/// this sink only through the event interface it implements, which is the one the connection
	/// point expects.
	/// </summary>
	[System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
	public sealed class _GAttributeClassEvents_SinkHelper : _GAttributeClassEvents
	{
		/// <summary>
		/// Holds the cookie returned by Advise; the provider hands it back to Unadvise, so it must
		/// not change while the sink is advised. It stays 0 until the provider sets it.
		/// </summary>
		public int m_dwCookie;
		/// <summary>
		/// Each add_ call builds its own sink and sets one delegate field, so at most one of these
		/// two fields is non-null per instance; events for the other field are dropped by this
		/// sink.
		/// </summary>
		public _GAttributeClassEvents_AfterSetValueEventHandler m_AfterSetValueDelegate;
		
		public _GAttributeClassEvents_BeforeSetValueEventHandler m_BeforeSetValueDelegate;
		
		/// <summary>
		/// Forwards the outcome flag and attribute unchanged. With no delegate set, the call does
		/// nothing, which also covers a call that arrives after Advise but before the provider
		/// assigns the delegate.
		/// </summary>
		public void AfterSetValue(bool
			isSuccessful, GAttribute Attribute)		
		{	
			if (m_AfterSetValueDelegate != null) 
				m_AfterSetValueDelegate(isSuccessful, Attribute);
		}
		/// <summary>
		/// The caller's ref flag is passed to the delegate as an out argument, so the delegate must
		/// assign it and that value goes back to the COM caller. With no delegate, the flag returns
		/// exactly as received.
		/// </summary>
		public void BeforeSetValue(GAttribute Attribute, object rValue, ref bool canOperationProceed)		
		{	
			if (m_BeforeSetValueDelegate != null) 
				m_BeforeSetValueDelegate(Attribute, rValue, out canOperationProceed);
		}

		/// <summary>
		/// Being internal, this constructor can only be called from this assembly; the providers'
		/// add_ methods create sinks this way.
		/// </summary>
		internal _GAttributeClassEvents_SinkHelper()
		{
			m_dwCookie = 0;
			m_AfterSetValueDelegate = null;
			m_BeforeSetValueDelegate = null;
		}
	}

	internal sealed partial class _GAttributeClassEvents_EventProvider : _GAttributeClassEvents_Event, IDisposable
	{
		/// <summary>
		/// Set once by the constructor and read only by Init to find the connection point.
		/// </summary>
		private System.Runtime.InteropServices.UCOMIConnectionPointContainer m_ConnectionPointContainer;
		/// <summary>
		/// Advised sinks in the order they were added. It is null before the first add_ and after
		/// the last remove_, and remove_ treats null as "nothing advised".
		/// </summary>
		private System.Collections.ArrayList m_aEventSinkHelpers;
		/// <summary>
		/// Null means Init has not run yet or the last sink was removed; add_ tests this field to
		/// decide whether to call Init.
		/// </summary>
		private System.Runtime.InteropServices.UCOMIConnectionPoint m_ConnectionPoint;
		/// <summary>
		/// Called lazily, and only while m_ConnectionPoint is null. It also replaces the sink list
		/// with a new empty one, so it must not run while sinks are still advised.
		/// </summary>
		private void Init()
		{
			System.Runtime.InteropServices.UCOMIConnectionPoint tmp = null; 
			// IID of the source interface whose connection point is requested; it has to match the
			// interface that the sink helper implements.
			System.Guid tmpGuid	= new System.Guid("{7E7E2278-320D-43D6-A861-737073BBC7C8}"); 
			m_ConnectionPointContainer.FindConnectionPoint(ref tmpGuid, out tmp); 
			m_ConnectionPoint = tmp; 

			m_aEventSinkHelpers = new System.Collections.ArrayList();
		}

		/// <summary>
		/// Event add accessor: each call creates and advises one new sink for this handler.
		/// </summary>
		public void add_AfterSetValue(_GAttributeClassEvents_AfterSetValueEventHandler handler)
		{ 	
			// Locking the provider keeps Init, Advise and the list update together, so concurrent
			// add_ and remove_ calls on this instance cannot interleave.
			lock(this)
			{
				// Runs on the first subscription, and again after a removal has reset both fields
				// to null.
				if (null == m_ConnectionPoint) Init(); 

				_GAttributeClassEvents_SinkHelper tmp = new _GAttributeClassEvents_SinkHelper(); 
				int cookie = 0; 
				// Advise registers the sink with the COM source and returns the cookie that later
				// identifies it to Unadvise.
				m_ConnectionPoint.Advise(tmp, out cookie); 
				tmp.m_dwCookie = cookie; 
				tmp.m_AfterSetValueDelegate = handler; 

				// Adding the same handler twice yields two advised sinks; the handler then runs
				// twice per event, and it takes two remove_ calls to detach both.
				m_aEventSinkHelpers.Add(tmp); 
			}
		}

		/// <summary>
		/// Event remove accessor: searches linearly and detaches only the first sink whose
		/// AfterSetValue delegate equals the handler. An unknown handler leaves everything
		/// unchanged.
		/// </summary>
		public void remove_AfterSetValue(_GAttributeClassEvents_AfterSetValueEventHandler handler)
		{
			lock(this)
			{
				if (null == m_aEventSinkHelpers) return;
	
				// The count is read once before the loop; the loop breaks right after RemoveAt, so
				// this value is never used once the list has shrunk.
				int count = m_aEventSinkHelpers.Count;
				for (int index = 0; index < count; index++)
				{
					_GAttributeClassEvents_SinkHelper tmp = (_GAttributeClassEvents_SinkHelper) m_aEventSinkHelpers[index]; 
					// The null check skips sinks created for BeforeSetValue. Delegate Equals
					// compares target and method, so a new delegate built from the same method and
					// object still matches.
					if (tmp.m_AfterSetValueDelegate != null && tmp.m_AfterSetValueDelegate.Equals(handler)) 
					{
						m_aEventSinkHelpers.RemoveAt(index); 
						// Detaches the sink from the COM source by its cookie, so no further
						// events reach it.
						m_ConnectionPoint.Unadvise(tmp.m_dwCookie); 
						// Worked example: with sinks [A, B, C], removing B gives count 3, so [A,
						// C] remain advised on the same connection point; with only [A], count is
						// 1, so the point is released and both fields reset.
						if (1 == count) 
						{ 
							// Clean up 
							System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint); 
							// Setting both fields to null returns the provider to its
							// just-constructed state, and the next add_ calls Init again.
							m_ConnectionPoint = null; 
							m_aEventSinkHelpers = null; 
						} 
						break; 
					} 
				} 
			}
		} 

		/// <summary>
		/// Same steps as add_AfterSetValue, except the sink's BeforeSetValue delegate is set, so
		/// the sink takes part in the veto flag on the ref parameter.
		/// </summary>
		public void add_BeforeSetValue(_GAttributeClassEvents_BeforeSetValueEventHandler handler)
		{ 	
			lock(this)
			{
				if (null == m_ConnectionPoint) Init(); 

				_GAttributeClassEvents_SinkHelper tmp = new _GAttributeClassEvents_SinkHelper(); 
				int cookie = 0; 
				m_ConnectionPoint.Advise(tmp, out cookie); 
				tmp.m_dwCookie = cookie; 
				tmp.m_BeforeSetValueDelegate = handler; 

				m_aEventSinkHelpers.Add(tmp); 
			}
		}

		/// <summary>
		/// Matches only sinks that carry a BeforeSetValue delegate. Sinks for the other event share
		/// the same list and connection point, so they count toward the last-sink check.
		/// </summary>
		public void remove_BeforeSetValue(_GAttributeClassEvents_BeforeSetValueEventHandler handler)
		{
			lock(this)
			{
				if (null == m_aEventSinkHelpers) return;
	
				int count = m_aEventSinkHelpers.Count;
				for (int index = 0; index < count; index++)
				{
					_GAttributeClassEvents_SinkHelper tmp = (_GAttributeClassEvents_SinkHelper) m_aEventSinkHelpers[index]; 
					if (tmp.m_BeforeSetValueDelegate != null && tmp.m_BeforeSetValueDelegate.Equals(handler)) 
					{
						m_aEventSinkHelpers.RemoveAt(index); 
						m_ConnectionPoint.Unadvise(tmp.m_dwCookie); 
						if (1 == count) 
						{ 
							// Clean up 
							System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint); 
							m_ConnectionPoint = null; 
							m_aEventSinkHelpers = null; 
						} 
						break; 
					} 
				} 
			}
		} 

		/// <summary>
		/// Only casts and stores the container; an object that does not implement the interface
		/// throws InvalidCastException here. The connection point is not looked up until the first
		/// add_.
		/// </summary>
		public _GAttributeClassEvents_EventProvider(object pConnectionPointContainer) 		
		{
			m_ConnectionPointContainer = (System.Runtime.InteropServices.UCOMIConnectionPointContainer) pConnectionPointContainer; 
		} 
		
		/// <summary>
		/// Advised sinks are detached only through the remove_ methods.
		/// </summary>
		public void Dispose()
		{
			// Runs the finalization cleanup immediately, then stops the garbage collector from
			// running it a second time.
			// Finalize(); -- C# forbids calling it directly (CS0245); no finalizer is declared here
			GC.SuppressFinalize(this);
		}

	}
	/// <summary>
	/// Same COM visibility rule as the attribute sink: COM reaches it only through the
	/// feature-class event interface.
	/// </summary>
	[System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
	public sealed class _GFeatureClassEvents_SinkHelper : _GFeatureClassEvents
	{
		/// <summary>
		/// Cookie from Advise, later passed to Unadvise by the feature-class provider.
		/// </summary>
		public int m_dwCookie;
		/// <summary>
		/// Ten delegate fields, one per event; the provider's add_ methods set just one of them on
		/// each new sink.
		/// </summary>
		public _GFeatureClassEvents_AfterDeleteEventHandler m_AfterDeleteDelegate;
		
		public _GFeatureClassEvents_BeforeDeleteEventHandler m_BeforeDeleteDelegate;
		
		public _GFeatureClassEvents_AfterUpdateEventHandler m_AfterUpdateDelegate;
		
		public _GFeatureClassEvents_BeforeUpdateEventHandler m_BeforeUpdateDelegate;
		
		public _GFeatureClassEvents_AfterCancelUpdateEventHandler m_AfterCancelUpdateDelegate;
		
		public _GFeatureClassEvents_BeforeCancelUpdateEventHandler m_BeforeCancelUpdateDelegate;
		
		public _GFeatureClassEvents_AfterEditEventHandler m_AfterEditDelegate;
		
		public _GFeatureClassEvents_BeforeEditEventHandler m_BeforeEditDelegate;
		
		public _GFeatureClassEvents_AfterAddNewEventHandler m_AfterAddNewDelegate;
		
		public _GFeatureClassEvents_BeforeAddNewEventHandler m_BeforeAddNewDelegate;
		
		/// <summary>
		/// This after-event passes the feature's ID object instead of a feature, since the callback
		/// receives only the outcome flag and an ID.
		/// </summary>
		public void AfterDelete(bool
			isSuccessful, object featureID)		
		{	
			if (m_AfterDeleteDelegate != null) 
				m_AfterDeleteDelegate(isSuccessful, featureID);
		}
		/// <summary>
		/// As with the other before-events, the delegate must assign canOperationProceed through
		/// its out parameter, and that value is returned to the COM caller.
		/// </summary>
		public void BeforeDelete(GFeature Feature, ref bool canOperationProceed)		
		{	
			if (m_BeforeDeleteDelegate != null) 
				m_BeforeDeleteDelegate(Feature, out canOperationProceed);
		}
		public void AfterUpdate(bool
			isSuccessful, GFeature Feature)		
		{	
			if (m_AfterUpdateDelegate != null) 
				m_AfterUpdateDelegate(isSuccessful, Feature);
		}
		/// <summary>
		/// Same veto pattern: the ref flag received from COM becomes the delegate's out argument.
		/// </summary>
		public void BeforeUpdate(GFeature Feature, ref bool canOperationProceed)		
		{	
			if (m_BeforeUpdateDelegate != null) 
				m_BeforeUpdateDelegate(Feature, out canOperationProceed);
		}
		public void AfterCancelUpdate(bool
			isSuccessful, GFeature Feature)		
		{	
			if (m_AfterCancelUpdateDelegate != null) 
				m_AfterCancelUpdateDelegate(isSuccessful, Feature);
		}
		/// <summary>
		/// With no delegate set, canOperationProceed goes back unchanged, so the COM source's own
		/// initial value decides.
		/// </summary>
		public void BeforeCancelUpdate(GFeature Feature, ref bool canOperationProceed)		
		{	
			if (m_BeforeCancelUpdateDelegate != null) 
				m_BeforeCancelUpdateDelegate(Feature, out canOperationProceed);
		}
		public void AfterEdit(bool
			isSuccessful, GFeature Feature)		
		{	
			if (m_AfterEditDelegate != null) 
				m_AfterEditDelegate(isSuccessful, Feature);
		}
		/// <summary>
		/// Forwards the feature and the veto flag; the delegate's assignment is what the caller
		/// sees.
		/// </summary>
		public void BeforeEdit(GFeature Feature, ref bool canOperationProceed)		
		{	
			if (m_BeforeEditDelegate != null) 
				m_BeforeEditDelegate(Feature, out canOperationProceed);
		}
		public void AfterAddNew(bool
			isSuccessful, GFeature Feature)		
		{	
			if (m_AfterAddNewDelegate != null) 
				m_AfterAddNewDelegate(isSuccessful, Feature);
		}
		/// <summary>
		/// The only before-event here without a feature argument; the delegate gets just the flag
		/// to assign.
		/// </summary>
		public void BeforeAddNew(ref bool canOperationProceed)		
		{	
			if (m_BeforeAddNewDelegate != null) 
				m_BeforeAddNewDelegate(out canOperationProceed);
		}

		/// <summary>
		/// Every delegate field starts null, so until the provider assigns one, each callback on
		/// this sink does nothing.
		/// </summary>
		internal _GFeatureClassEvents_SinkHelper()
		{
			m_dwCookie = 0;
			m_AfterDeleteDelegate = null;
			m_BeforeDeleteDelegate = null;
			m_AfterUpdateDelegate = null;
			m_BeforeUpdateDelegate = null;
			m_AfterCancelUpdateDelegate = null;
			m_BeforeCancelUpdateDelegate = null;
			m_AfterEditDelegate = null;
			m_BeforeEditDelegate = null;
			m_AfterAddNewDelegate = null;
			m_BeforeAddNewDelegate = null;
		}
	}

	internal sealed partial class _GFeatureClassEvents_EventProvider : _GFeatureClassEvents_Event, IDisposable
	{
		/// <summary>
		/// Container cast in the constructor; only Init reads it.
		/// </summary>
		private System.Runtime.InteropServices.UCOMIConnectionPointContainer m_ConnectionPointContainer;
		/// <summary>
		/// Shared by all ten events: sinks for every event live in this one list.
		/// </summary>
		private System.Collections.ArrayList m_aEventSinkHelpers;
		/// <summary>
		/// One connection point serves all ten events, so releasing it depends on the combined sink
		/// count.
		/// </summary>
		private System.Runtime.InteropServices.UCOMIConnectionPoint m_ConnectionPoint;
		/// <summary>
		/// Lazy lookup of the feature-class connection point; it also starts a new empty sink list,
		/// and it only runs while m_ConnectionPoint is null.
		/// </summary>
		private void Init()
		{
			System.Runtime.InteropServices.UCOMIConnectionPoint tmp = null; 
			// IID of the feature-class source interface; the sink helper must implement that same
			// interface for Advise to accept it.
			System.Guid tmpGuid	= new System.Guid("{72D777D7-35AB-4095-81BB-8826604B214D}"); 
			m_ConnectionPointContainer.FindConnectionPoint(ref tmpGuid, out tmp); 
			m_ConnectionPoint = tmp; 

			m_aEventSinkHelpers = new System.Collections.ArrayList();
		}

		/// <summary>
		/// Creates and advises a sink whose AfterDelete delegate is the handler.
		/// </summary>
		public void add_AfterDelete(_GFeatureClassEvents_AfterDeleteEventHandler handler)
		{ 	
			lock(this)
			{
				if (null == m_ConnectionPoint) Init(); 

				_GFeatureClassEvents_SinkHelper tmp = new _GFeatureClassEvents_SinkHelper(); 
				int cookie = 0; 
				m_ConnectionPoint.Advise(tmp, out cookie); 
				tmp.m_dwCookie = cookie; 
				tmp.m_AfterDeleteDelegate = handler; 

				m_aEventSinkHelpers.Add(tmp); 
			}
		}

		/// <summary>
		/// Finds the first sink with an equal AfterDelete delegate; sinks made for other events are
		/// skipped by the null check.
		/// </summary>
		public void remove_AfterDelete(_GFeatureClassEvents_AfterDeleteEventHandler handler)
		{
			lock(this)
			{
				if (null == m_aEventSinkHelpers) return;
	
				// Example: with one AfterDelete sink and one BeforeEdit sink, count is 2, so
				// removing the AfterDelete handler keeps the connection point for the BeforeEdit
				// sink.
				int count = m_aEventSinkHelpers.Count;
				for (int index = 0; index < count; index++)
				{
					_GFeatureClassEvents_SinkHelper tmp = (_GFeatureClassEvents_SinkHelper) m_aEventSinkHelpers[index]; 
					if (tmp.m_AfterDeleteDelegate != null && tmp.m_AfterDeleteDelegate.Equals(handler)) 
					{
						m_aEventSinkHelpers.RemoveAt(index); 
						m_ConnectionPoint.Unadvise(tmp.m_dwCookie); 
						if (1 == count) 
						{ 
							// Clean up 
							System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint); 
							m_ConnectionPoint = null; 
							m_aEventSinkHelpers = null; 
						} 
						break; 
					} 
				} 
			}
		} 

		/// <summary>
		/// Same pattern for BeforeDelete; the handler controls whether the delete proceeds through
		/// its out flag.
		/// </summary>
		public void add_BeforeDelete(_GFeatureClassEvents_BeforeDeleteEventHandler handler)
		{ 	
			lock(this)
			{
				if (null == m_ConnectionPoint) Init(); 

				_GFeatureClassEvents_SinkHelper tmp = new _GFeatureClassEvents_SinkHelper(); 
				int cookie = 0; 
				m_ConnectionPoint.Advise(tmp, out cookie); 
				tmp.m_dwCookie = cookie; 
				tmp.m_BeforeDeleteDelegate = handler; 

				m_aEventSinkHelpers.Add(tmp); 
			}
		}

		/// <summary>
		/// Removes one matching BeforeDelete sink; if none matches, the loop finishes and nothing
		/// changes.
		/// </summary>
		public void remove_BeforeDelete(_GFeatureClassEvents_BeforeDeleteEventHandler handler)
		{
			lock(this)
			{
				if (null == m_aEventSinkHelpers) return;
	
				int count = m_aEventSinkHelpers.Count;
				for (int index = 0; index < count; index++)
				{
					_GFeatureClassEvents_SinkHelper tmp = (_GFeatureClassEvents_SinkHelper) m_aEventSinkHelpers[index]; 
					if (tmp.m_BeforeDeleteDelegate != null && tmp.m_BeforeDeleteDelegate.Equals(handler)) 
					{
						m_aEventSinkHelpers.RemoveAt(index); 
						m_ConnectionPoint.Unadvise(tmp.m_dwCookie); 
						if (1 == count) 
						{ 
							// Clean up 
							System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint); 
							m_ConnectionPoint = null; 
							m_aEventSinkHelpers = null; 
						} 
						break; 
					} 
				} 
			}
		} 

		/// <summary>
		/// The sink is advised before its delegate is assigned; the sink's null check covers a call
		/// that arrives in between.
		/// </summary>
		public void add_AfterUpdate(_GFeatureClassEvents_AfterUpdateEventHandler handler)
		{ 	
			lock(this)
			{
				if (null == m_ConnectionPoint) Init(); 

				_GFeatureClassEvents_SinkHelper tmp = new _GFeatureClassEvents_SinkHelper(); 
				int cookie = 0; 
				m_ConnectionPoint.Advise(tmp, out cookie); 
				tmp.m_dwCookie = cookie; 
				tmp.m_AfterUpdateDelegate = handler; 

				m_aEventSinkHelpers.Add(tmp); 
			}
		}

		/// <summary>
		/// Only the first equal AfterUpdate sink goes, so a handler added twice stays attached
		/// once.
		/// </summary>
		public void remove_AfterUpdate(_GFeatureClassEvents_AfterUpdateEventHandler handler)
		{
			lock(this)
			{
				if (null == m_aEventSinkHelpers) return;
	
				int count = m_aEventSinkHelpers.Count;
				for (int index = 0; index < count; index++)
				{
					_GFeatureClassEvents_SinkHelper tmp = (_GFeatureClassEvents_SinkHelper) m_aEventSinkHelpers[index]; 
					if (tmp.m_AfterUpdateDelegate != null && tmp.m_AfterUpdateDelegate.Equals(handler)) 
					{
						m_aEventSinkHelpers.RemoveAt(index); 
						m_ConnectionPoint.Unadvise(tmp.m_dwCookie); 
						if (1 == count) 
						{ 
							// Clean up 
							System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint); 
							m_ConnectionPoint = null; 
							m_aEventSinkHelpers = null; 
						} 
						break; 
					} 
				} 
			}
		} 

		/// <summary>
		/// Subscribes a BeforeUpdate handler through its own new sink and cookie.
		/// </summary>
		public void add_BeforeUpdate(_GFeatureClassEvents_BeforeUpdateEventHandler handler)
		{ 	
			lock(this)
			{
				if (null == m_ConnectionPoint) Init(); 

				_GFeatureClassEvents_SinkHelper tmp = new _GFeatureClassEvents_SinkHelper(); 
				int cookie = 0; 
				m_ConnectionPoint.Advise(tmp, out cookie); 
				tmp.m_dwCookie = cookie; 
				tmp.m_BeforeUpdateDelegate = handler; 

				m_aEventSinkHelpers.Add(tmp); 
			}
		}

		/// <summary>
		/// When this is the only sink left, the connection point is released and both fields reset,
		/// so the next add_ runs Init again.
		/// </summary>
		public void remove_BeforeUpdate(_GFeatureClassEvents_BeforeUpdateEventHandler handler)
		{
			lock(this)
			{
				if (null == m_aEventSinkHelpers) return;
	
				int count = m_aEventSinkHelpers.Count;
				for (int index = 0; index < count; index++)
				{
					_GFeatureClassEvents_SinkHelper tmp = (_GFeatureClassEvents_SinkHelper) m_aEventSinkHelpers[index]; 
					if (tmp.m_BeforeUpdateDelegate != null && tmp.m_BeforeUpdateDelegate.Equals(handler)) 
					{
						m_aEventSinkHelpers.RemoveAt(index); 
						m_ConnectionPoint.Unadvise(tmp.m_dwCookie); 
						if (1 == count) 
						{ 
							// Clean up 
							System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint); 
							m_ConnectionPoint = null; 
							m_aEventSinkHelpers = null; 
						} 
						break; 
					} 
				} 
			}
		} 

		/// <summary>
		/// Subscribes an AfterCancelUpdate handler; the lock keeps the Init check and the list
		/// append together.
		/// </summary>
		public void add_AfterCancelUpdate(_GFeatureClassEvents_AfterCancelUpdateEventHandler handler)
		{ 	
			lock(this)
			{
				if (null == m_ConnectionPoint) Init(); 

				_GFeatureClassEvents_SinkHelper tmp = new _GFeatureClassEvents_SinkHelper(); 
				int cookie = 0; 
				m_ConnectionPoint.Advise(tmp, out cookie); 
				tmp.m_dwCookie = cookie; 
				tmp.m_AfterCancelUpdateDelegate = handler; 

				m_aEventSinkHelpers.Add(tmp); 
			}
		}

		/// <summary>
		/// Unadvise uses the cookie stored in the matched sink, so each sink is detached
		/// individually.
		/// </summary>
		public void remove_AfterCancelUpdate(_GFeatureClassEvents_AfterCancelUpdateEventHandler handler)
		{
			lock(this)
			{
				if (null == m_aEventSinkHelpers) return;
	
				int count = m_aEventSinkHelpers.Count;
				for (int index = 0; index < count; index++)
				{
					_GFeatureClassEvents_SinkHelper tmp = (_GFeatureClassEvents_SinkHelper) m_aEventSinkHelpers[index]; 
					if (tmp.m_AfterCancelUpdateDelegate != null && tmp.m_AfterCancelUpdateDelegate.Equals(handler)) 
					{
						m_aEventSinkHelpers.RemoveAt(index); 
						m_ConnectionPoint.Unadvise(tmp.m_dwCookie); 
						if (1 == count) 
						{ 
							// Clean up 
							System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint); 
							m_ConnectionPoint = null; 
							m_aEventSinkHelpers = null; 
						} 
						break; 
					} 
				} 
			}
		} 

		/// <summary>
		/// Subscribes a BeforeCancelUpdate handler, which can veto through its out flag.
		/// </summary>
		public void add_BeforeCancelUpdate(_GFeatureClassEvents_BeforeCancelUpdateEventHandler handler)
		{ 	
			lock(this)
			{
				if (null == m_ConnectionPoint) Init(); 

				_GFeatureClassEvents_SinkHelper tmp = new _GFeatureClassEvents_SinkHelper(); 
				int cookie = 0; 
				m_ConnectionPoint.Advise(tmp, out cookie); 
				tmp.m_dwCookie = cookie; 
				tmp.m_BeforeCancelUpdateDelegate = handler; 

				m_aEventSinkHelpers.Add(tmp); 
			}
		}

		/// <summary>
		/// The count taken before the loop is only compared after a match, and the loop breaks
		/// right after RemoveAt.
		/// </summary>
		public void remove_BeforeCancelUpdate(_GFeatureClassEvents_BeforeCancelUpdateEventHandler handler)
		{
			lock(this)
			{
				if (null == m_aEventSinkHelpers) return;
	
				int count = m_aEventSinkHelpers.Count;
				for (int index = 0; index < count; index++)
				{
					_GFeatureClassEvents_SinkHelper tmp = (_GFeatureClassEvents_SinkHelper) m_aEventSinkHelpers[index]; 
					if (tmp.m_BeforeCancelUpdateDelegate != null && tmp.m_BeforeCancelUpdateDelegate.Equals(handler)) 
					{
						m_aEventSinkHelpers.RemoveAt(index); 
						m_ConnectionPoint.Unadvise(tmp.m_dwCookie); 
						if (1 == count) 
						{ 
							// Clean up 
							System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint); 
							m_ConnectionPoint = null; 
							m_aEventSinkHelpers = null; 
						} 
						break; 
					} 
				} 
			}
		} 

		/// <summary>
		/// Subscribes an AfterEdit handler with a dedicated sink.
		/// </summary>
		public void add_AfterEdit(_GFeatureClassEvents_AfterEditEventHandler handler)
		{ 	
			lock(this)
			{
				if (null == m_ConnectionPoint) Init(); 

				_GFeatureClassEvents_SinkHelper tmp = new _GFeatureClassEvents_SinkHelper(); 
				int cookie = 0; 
				m_ConnectionPoint.Advise(tmp, out cookie); 
				tmp.m_dwCookie = cookie; 
				tmp.m_AfterEditDelegate = handler; 

				m_aEventSinkHelpers.Add(tmp); 
			}
		}

		/// <summary>
		/// Removes the first AfterEdit sink whose delegate equals the handler, comparing target and
		/// method.
		/// </summary>
		public void remove_AfterEdit(_GFeatureClassEvents_AfterEditEventHandler handler)
		{
			lock(this)
			{
				if (null == m_aEventSinkHelpers) return;
	
				int count = m_aEventSinkHelpers.Count;
				for (int index = 0; index < count; index++)
				{
					_GFeatureClassEvents_SinkHelper tmp = (_GFeatureClassEvents_SinkHelper) m_aEventSinkHelpers[index]; 
					if (tmp.m_AfterEditDelegate != null && tmp.m_AfterEditDelegate.Equals(handler)) 
					{
						m_aEventSinkHelpers.RemoveAt(index); 
						m_ConnectionPoint.Unadvise(tmp.m_dwCookie); 
						if (1 == count) 
						{ 
							// Clean up 
							System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint); 
							m_ConnectionPoint = null; 
							m_aEventSinkHelpers = null; 
						} 
						break; 
					} 
				} 
			}
		} 

		/// <summary>
		/// Subscribes a BeforeEdit handler; the handler's out assignment is returned to the COM
		/// caller.
		/// </summary>
		public void add_BeforeEdit(_GFeatureClassEvents_BeforeEditEventHandler handler)
		{ 	
			lock(this)
			{
				if (null == m_ConnectionPoint) Init(); 

				_GFeatureClassEvents_SinkHelper tmp = new _GFeatureClassEvents_SinkHelper(); 
				int cookie = 0; 
				m_ConnectionPoint.Advise(tmp, out cookie); 
				tmp.m_dwCookie = cookie; 
				tmp.m_BeforeEditDelegate = handler; 

				m_aEventSinkHelpers.Add(tmp); 
			}
		}

		/// <summary>
		/// Does nothing when no sink list exists, that is before any add_ or after the last sink
		/// was removed.
		/// </summary>
		public void remove_BeforeEdit(_GFeatureClassEvents_BeforeEditEventHandler handler)
		{
			lock(this)
			{
				if (null == m_aEventSinkHelpers) return;
	
				int count = m_aEventSinkHelpers.Count;
				for (int index = 0; index < count; index++)
				{
					_GFeatureClassEvents_SinkHelper tmp = (_GFeatureClassEvents_SinkHelper) m_aEventSinkHelpers[index]; 
					if (tmp.m_BeforeEditDelegate != null && tmp.m_BeforeEditDelegate.Equals(handler)) 
					{
						m_aEventSinkHelpers.RemoveAt(index); 
						m_ConnectionPoint.Unadvise(tmp.m_dwCookie); 
						if (1 == count) 
						{ 
							// Clean up 
							System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint); 
							m_ConnectionPoint = null; 
							m_aEventSinkHelpers = null; 
						} 
						break; 
					} 
				} 
			}
		} 

		/// <summary>
		/// Subscribes an AfterAddNew handler, which receives the outcome flag and the feature.
		/// </summary>
		public void add_AfterAddNew(_GFeatureClassEvents_AfterAddNewEventHandler handler)
		{ 	
			lock(this)
			{
				if (null == m_ConnectionPoint) Init(); 

				_GFeatureClassEvents_SinkHelper tmp = new _GFeatureClassEvents_SinkHelper(); 
				int cookie = 0; 
				m_ConnectionPoint.Advise(tmp, out cookie); 
				tmp.m_dwCookie = cookie; 
				tmp.m_AfterAddNewDelegate = handler; 

				m_aEventSinkHelpers.Add(tmp); 
			}
		}

		/// <summary>
		/// Removing the only remaining sink also releases the connection point.
		/// </summary>
		public void remove_AfterAddNew(_GFeatureClassEvents_AfterAddNewEventHandler handler)
		{
			lock(this)
			{
				if (null == m_aEventSinkHelpers) return;
	
				int count = m_aEventSinkHelpers.Count;
				for (int index = 0; index < count; index++)
				{
					_GFeatureClassEvents_SinkHelper tmp = (_GFeatureClassEvents_SinkHelper) m_aEventSinkHelpers[index]; 
					if (tmp.m_AfterAddNewDelegate != null && tmp.m_AfterAddNewDelegate.Equals(handler)) 
					{
						m_aEventSinkHelpers.RemoveAt(index); 
						m_ConnectionPoint.Unadvise(tmp.m_dwCookie); 
						if (1 == count) 
						{ 
							// Clean up 
							System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint); 
							m_ConnectionPoint = null; 
							m_aEventSinkHelpers = null; 
						} 
						break; 
					} 
				} 
			}
		} 

		/// <summary>
		/// Subscribes a BeforeAddNew handler, whose only argument is the veto flag.
		/// </summary>
		public void add_BeforeAddNew(_GFeatureClassEvents_BeforeAddNewEventHandler handler)
		{ 	
			lock(this)
			{
				if (null == m_ConnectionPoint) Init(); 

				_GFeatureClassEvents_SinkHelper tmp = new _GFeatureClassEvents_SinkHelper(); 
				int cookie = 0; 
				m_ConnectionPoint.Advise(tmp, out cookie); 
				tmp.m_dwCookie = cookie; 
				tmp.m_BeforeAddNewDelegate = handler; 

				m_aEventSinkHelpers.Add(tmp); 
			}
		}

		/// <summary>
		/// Same search and cleanup as the other remove_ methods, keyed on the BeforeAddNew
		/// delegate.
		/// </summary>
		public void remove_BeforeAddNew(_GFeatureClassEvents_BeforeAddNewEventHandler handler)
		{
			lock(this)
			{
				if (null == m_aEventSinkHelpers) return;
	
				int count = m_aEventSinkHelpers.Count;
				for (int index = 0; index < count; index++)
				{
					_GFeatureClassEvents_SinkHelper tmp = (_GFeatureClassEvents_SinkHelper) m_aEventSinkHelpers[index]; 
					if (tmp.m_BeforeAddNewDelegate != null && tmp.m_BeforeAddNewDelegate.Equals(handler)) 
					{
						m_aEventSinkHelpers.RemoveAt(index); 
						m_ConnectionPoint.Unadvise(tmp.m_dwCookie); 
						if (1 == count) 
						{ 
							// Clean up 
							System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint); 
							m_ConnectionPoint = null; 
							m_aEventSinkHelpers = null; 
						} 
						break; 
					} 
				} 
			}
		} 

		/// <summary>
		/// Stores the container without contacting it; the connection point is not looked up until
		/// the first add_.
		/// </summary>
		public _GFeatureClassEvents_EventProvider(object pConnectionPointContainer) 		
		{
			m_ConnectionPointContainer = (System.Runtime.InteropServices.UCOMIConnectionPointContainer) pConnectionPointContainer; 
		} 
		
		/// <summary>
		/// Advised sinks stay advised until the matching remove_ methods run.
		/// </summary>
		public void Dispose()
		{
			// Runs the finalization cleanup now, and the next line stops it from running again.
			// Finalize(); -- C# forbids calling it directly (CS0245); no finalizer is declared here
			GC.SuppressFinalize(this);
		}

	}
	/// <summary>
	/// Association-role sink; COM reaches it only through its event interface.
	/// </summary>
	[System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
	public sealed class _GAssociationRoleClassEvents_SinkHelper : _GAssociationRoleClassEvents
	{
		/// <summary>
		/// Advise cookie for this sink, 0 until assigned.
		/// </summary>
		public int m_dwCookie;
		/// <summary>
		/// Four delegate fields, one per association event; only one is set for each sink a
		/// provider creates.
		/// </summary>
		public _GAssociationRoleClassEvents_AfterDisassociateEventHandler m_AfterDisassociateDelegate;
		
		public _GAssociationRoleClassEvents_BeforeDisassociateEventHandler m_BeforeDisassociateDelegate;
		
		public _GAssociationRoleClassEvents_AfterAssociateEventHandler m_AfterAssociateDelegate;
		
		public _GAssociationRoleClassEvents_BeforeAssociateEventHandler m_BeforeAssociateDelegate;
		
		/// <summary>
		/// Forwards the outcome flag, the role and the first feature unchanged when a delegate is
		/// set.
		/// </summary>
		public void AfterDisassociate(bool
			isSuccessful, GAssociationRole AssociationRole, GFeature FirstFeature)		
		{	
			if (m_AfterDisassociateDelegate != null) 
				m_AfterDisassociateDelegate(isSuccessful, AssociationRole, FirstFeature);
		}
		/// <summary>
		/// The delegate must assign canOperationProceed, and that value is returned to the COM
		/// caller; with no delegate, the flag comes back as received.
		/// </summary>
		public void BeforeDisassociate(GAssociationRole AssociationRole, GFeature Feature, ref bool canOperationProceed)		
		{	
			if (m_BeforeDisassociateDelegate != null) 
				m_BeforeDisassociateDelegate(AssociationRole, Feature, out canOperationProceed);
		}
		public void AfterAssociate(bool
			isSuccessful, GAssociationRole AssociationRole, GFeature FirstFeature)		
		{	
			if (m_AfterAssociateDelegate != null) 
				m_AfterAssociateDelegate(isSuccessful, AssociationRole, FirstFeature);
		}
		/// <summary>
		/// Same veto forwarding as BeforeDisassociate, for the associate operation.
		/// </summary>
		public void BeforeAssociate(GAssociationRole AssociationRole, GFeature Feature, ref bool canOperationProceed)		
		{	
			if (m_BeforeAssociateDelegate != null) 
				m_BeforeAssociateDelegate(AssociationRole, Feature, out canOperationProceed);
		}

		/// <summary>
		/// All four delegates start null, so callbacks do nothing until one is assigned.
		/// </summary>
		internal _GAssociationRoleClassEvents_SinkHelper()
		{
			m_dwCookie = 0;
			m_AfterDisassociateDelegate = null;
			m_BeforeDisassociateDelegate = null;
			m_AfterAssociateDelegate = null;
			m_BeforeAssociateDelegate = null;
		}
	}
}
