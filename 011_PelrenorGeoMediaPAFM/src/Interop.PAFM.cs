namespace Pelrenor.GeoMedia.PAFM
{
	using System;

	internal sealed partial class _GAssociationRoleClassEvents_EventProvider : _GAssociationRoleClassEvents_Event, System.IDisposable
	{
		/// <summary>
		/// Container handed in by the constructor; Init asks it for the event connection point, so
		/// it must be set before any handler is added.
		/// </summary>
		private System.Runtime.InteropServices.UCOMIConnectionPointContainer _GAssociationRoleClassEvents_Event_iConnectPoint;
		/// <summary>
		/// One sink helper per added handler, each with its own Advise cookie. Null until the first
		/// add and again after the last helper is removed.
		/// </summary>
		private System.Collections.ArrayList _GAssociationRoleClassEvents_Event_iHandleDelegate;
		/// <summary>
		/// Null until the first add. Every add method checks for null here and calls Init lazily;
		/// the last remove resets it to null, so a later add reconnects.
		/// </summary>
		private System.Runtime.InteropServices.UCOMIConnectionPoint _GAssociationRoleClassEvents_Event_iEventsConnectionPoint;
		
		/// <summary>
		/// Initialization method
		/// </summary>
		private void Init()
		{
			System.Runtime.InteropServices.UCOMIConnectionPoint tempUCOMIConnectionPoint = null;
			// Interface id of the outgoing event interface. It must match the id the COM server
			// exposes, or FindConnectionPoint finds no connection point.
			System.Guid IID__GAssociationRoleClassEvents = new System.Guid(new byte[] {0xf4, 0x33, 0x71, 0x09, 0x72, 0x9d, 0xd5, 0x11, 0x92, 0x83, 0x00, 0x00, 0xe2, 0x2b, 0x9e, 0xf0});
			
			// Init also replaces the helper list with an empty one, so it must run only while no
			// sinks are advised. Otherwise their cookies would be lost.
			_GAssociationRoleClassEvents_Event_iConnectPoint.FindConnectionPoint(ref IID__GAssociationRoleClassEvents, out tempUCOMIConnectionPoint);
			_GAssociationRoleClassEvents_Event_iEventsConnectionPoint = (System.Runtime.InteropServices.UCOMIConnectionPoint) tempUCOMIConnectionPoint;
			_GAssociationRoleClassEvents_Event_iHandleDelegate = new System.Collections.ArrayList();						
		}
		
		public void add_AfterDisassociate(_GAssociationRoleClassEvents_AfterDisassociateEventHandler newDelegate)
		{
			// Locks on this instance so add and remove calls from several threads cannot
			// interleave while the list and connection point change.
			System.Threading.Monitor.Enter(this);
			try
			{
				//Verifying whether we need to create a connection point 
				//for this event helper or not.
				if (_GAssociationRoleClassEvents_Event_iEventsConnectionPoint == null) this.Init();

				//Creating a new instance of the _GAssociationRoleClassEvents_SinkHelper  
				//class. This object will receive notifications from 
				//the connectionpoint object.
				_GAssociationRoleClassEvents_SinkHelper anEventSinkInstance = new _GAssociationRoleClassEvents_SinkHelper();

				//Now, we Advise the connection between the 
				//connection point and the sinkhelper. We get a cookie 
				//that identifies the connection. We need to keep a 
				//reference to this cookie.
				int aCookie = 0;
				// Every handler gets its own advised sink rather than one shared sink. Adding the
				// same delegate twice therefore advises twice, and the handler runs twice per
				// event.
				_GAssociationRoleClassEvents_Event_iEventsConnectionPoint.Advise(anEventSinkInstance, out aCookie);
				
				//Keeping the cookie inside the helper class
				anEventSinkInstance.m_dwCookie = aCookie;

				//Ok, we are ready to add the delegate
				anEventSinkInstance.m_AfterDisassociateDelegate = (_GAssociationRoleClassEvents_AfterDisassociateEventHandler)System.Delegate.Combine(anEventSinkInstance.m_AfterDisassociateDelegate, newDelegate);

				//The only missing step is to keep a reference to this 
				//event helper so we can remove the connection when 
				//the user request.
				_GAssociationRoleClassEvents_Event_iHandleDelegate.Add(anEventSinkInstance);
			}
			finally
			{
				// Released in finally so a failing Advise or Init cannot leave the instance
				// locked.
				System.Threading.Monitor.Exit(this);
			}
		}
		
		// The user can request multiple times the same event to be 
		// unadvised. In order to resolve this issue we need to delete one 
		// sinkhelper from the list every time the user makes a request.

		public void remove_AfterDisassociate(_GAssociationRoleClassEvents_AfterDisassociateEventHandler aDelegate)
		{
			// Uses the same lock as the add methods, because removal changes the list and may
			// release the connection point.
			System.Threading.Monitor.Enter(this); 
			
			try
			{
				//We need to verify this because the user can ask for the
				//remove without even making one request for an event.
				int aCount = _GAssociationRoleClassEvents_Event_iHandleDelegate == null ? 0 : _GAssociationRoleClassEvents_Event_iHandleDelegate.Count;
				
				if (aCount > 0)
				{						
					// The count is read once before the loop. This holds only because the loop
					// stops right after it removes an item.
					for(int aCont=0; aCont<aCount; aCont++)
					{
							//Extracting one of the event helpers 
							//from the list
							_GAssociationRoleClassEvents_SinkHelper aSinkHelperObject = (_GAssociationRoleClassEvents_SinkHelper) _GAssociationRoleClassEvents_Event_iHandleDelegate[aCont];

						// Delegate equality picks the helper holding this handler. Only the first
						// match is removed, so a handler added twice needs two removes. A sink
						// used for a different event has a null field here and is skipped.
						if (aSinkHelperObject.m_AfterDisassociateDelegate != null && aSinkHelperObject.m_AfterDisassociateDelegate.Equals(aDelegate))
						{				
							//Removing the element from the list
							_GAssociationRoleClassEvents_Event_iHandleDelegate.RemoveAt(aCont);					
							//Unadvising the sink helper
							_GAssociationRoleClassEvents_Event_iEventsConnectionPoint.Unadvise(aSinkHelperObject.m_dwCookie);
							//At this point if the number of event helpers is
							// maintained greater than 1, the event sinks are
							// going to continue living. But if no event handle
							// does exist, we need to release the connection
							// that we have established before.
							
							if (aCount == 1)
							{	
								// Runs only when this was the only helper in the list. The
								// connection point is released so the next add goes through Init
								// again.
								System.Runtime.InteropServices.Marshal.ReleaseComObject(_GAssociationRoleClassEvents_Event_iEventsConnectionPoint);
								//Destroying references:
								_GAssociationRoleClassEvents_Event_iEventsConnectionPoint = null;
								_GAssociationRoleClassEvents_Event_iHandleDelegate = null;
							}
							
							// Required: after RemoveAt the indices shift and the cached count is
							// too high, so going on would skip an item or read past the end.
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
		/// Same pattern as add_AfterDisassociate: one new sink per handler, advised separately,
		/// with its own cookie.
		/// </summary>
		public void add_BeforeDisassociate(_GAssociationRoleClassEvents_BeforeDisassociateEventHandler newDelegate)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				//Verifying whether we need to create a connection point 
				//for this event helper or not.
				if (_GAssociationRoleClassEvents_Event_iEventsConnectionPoint == null) this.Init();

				//Creating a new instance of the _GAssociationRoleClassEvents_SinkHelper  
				//class. This object will receive notifications from 
				//the connectionpoint object.
				_GAssociationRoleClassEvents_SinkHelper anEventSinkInstance = new _GAssociationRoleClassEvents_SinkHelper();

				//Now, we Advise the connection between the 
				//connection point and the sinkhelper. We get a cookie 
				//that identifies the connection. We need to keep a 
				//reference to this cookie.
				int aCookie = 0;
				_GAssociationRoleClassEvents_Event_iEventsConnectionPoint.Advise(anEventSinkInstance, out aCookie);
				
				//Keeping the cookie inside the helper class
				anEventSinkInstance.m_dwCookie = aCookie;

				//Ok, we are ready to add the delegate
				anEventSinkInstance.m_BeforeDisassociateDelegate = (_GAssociationRoleClassEvents_BeforeDisassociateEventHandler)System.Delegate.Combine(anEventSinkInstance.m_BeforeDisassociateDelegate, newDelegate);

				//The only missing step is to keep a reference to this 
				//event helper so we can remove the connection when 
				//the user request.
				_GAssociationRoleClassEvents_Event_iHandleDelegate.Add(anEventSinkInstance);
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}
		
		// The user can request multiple times the same event to be 
		// unadvised. In order to resolve this issue we need to delete one 
		// sinkhelper from the list every time the user makes a request.

		public void remove_BeforeDisassociate(_GAssociationRoleClassEvents_BeforeDisassociateEventHandler aDelegate)
		{
			// Same pattern as remove_AfterDisassociate: removes and unadvises the first sink whose
			// delegate equals the given one.
			System.Threading.Monitor.Enter(this); 
			
			try
			{
				//We need to verify this because the user can ask for the
				//remove without even making one request for an event.
				int aCount = _GAssociationRoleClassEvents_Event_iHandleDelegate == null ? 0 : _GAssociationRoleClassEvents_Event_iHandleDelegate.Count;
				
				if (aCount > 0)
				{						
					for(int aCont=0; aCont<aCount; aCont++)
					{
							//Extracting one of the event helpers 
							//from the list
							_GAssociationRoleClassEvents_SinkHelper aSinkHelperObject = (_GAssociationRoleClassEvents_SinkHelper) _GAssociationRoleClassEvents_Event_iHandleDelegate[aCont];

						if (aSinkHelperObject.m_BeforeDisassociateDelegate != null && aSinkHelperObject.m_BeforeDisassociateDelegate.Equals(aDelegate))
						{				
							//Removing the element from the list
							_GAssociationRoleClassEvents_Event_iHandleDelegate.RemoveAt(aCont);					
							//Unadvising the sink helper
							_GAssociationRoleClassEvents_Event_iEventsConnectionPoint.Unadvise(aSinkHelperObject.m_dwCookie);
							//At this point if the number of event helpers is
							// maintained greater than 1, the event sinks are
							// going to continue living. But if no event handle
							// does exist, we need to release the connection
							// that we have established before.
							
							if (aCount == 1)
							{	
								// Only when this was the last helper; the next add calls Init
								// again.
								System.Runtime.InteropServices.Marshal.ReleaseComObject(_GAssociationRoleClassEvents_Event_iEventsConnectionPoint);
								//Destroying references:
								_GAssociationRoleClassEvents_Event_iEventsConnectionPoint = null;
								_GAssociationRoleClassEvents_Event_iHandleDelegate = null;
							}
							
							// Stops after one removal because the list has shifted under the
							// cached count.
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
		/// One new sink per handler, advised separately, with its own cookie.
		/// </summary>
		public void add_AfterAssociate(_GAssociationRoleClassEvents_AfterAssociateEventHandler newDelegate)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				//Verifying whether we need to create a connection point 
				//for this event helper or not.
				if (_GAssociationRoleClassEvents_Event_iEventsConnectionPoint == null) this.Init();

				//Creating a new instance of the _GAssociationRoleClassEvents_SinkHelper  
				//class. This object will receive notifications from 
				//the connectionpoint object.
				_GAssociationRoleClassEvents_SinkHelper anEventSinkInstance = new _GAssociationRoleClassEvents_SinkHelper();

				//Now, we Advise the connection between the 
				//connection point and the sinkhelper. We get a cookie 
				//that identifies the connection. We need to keep a 
				//reference to this cookie.
				int aCookie = 0;
				_GAssociationRoleClassEvents_Event_iEventsConnectionPoint.Advise(anEventSinkInstance, out aCookie);
				
				//Keeping the cookie inside the helper class
				anEventSinkInstance.m_dwCookie = aCookie;

				//Ok, we are ready to add the delegate
				anEventSinkInstance.m_AfterAssociateDelegate = (_GAssociationRoleClassEvents_AfterAssociateEventHandler)System.Delegate.Combine(anEventSinkInstance.m_AfterAssociateDelegate, newDelegate);

				//The only missing step is to keep a reference to this 
				//event helper so we can remove the connection when 
				//the user request.
				_GAssociationRoleClassEvents_Event_iHandleDelegate.Add(anEventSinkInstance);
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}
		
		// The user can request multiple times the same event to be 
		// unadvised. In order to resolve this issue we need to delete one 
		// sinkhelper from the list every time the user makes a request.

		public void remove_AfterAssociate(_GAssociationRoleClassEvents_AfterAssociateEventHandler aDelegate)
		{
			// Removes and unadvises the first matching sink only.
			System.Threading.Monitor.Enter(this); 
			
			try
			{
				//We need to verify this because the user can ask for the
				//remove without even making one request for an event.
				int aCount = _GAssociationRoleClassEvents_Event_iHandleDelegate == null ? 0 : _GAssociationRoleClassEvents_Event_iHandleDelegate.Count;
				
				if (aCount > 0)
				{						
					for(int aCont=0; aCont<aCount; aCont++)
					{
							//Extracting one of the event helpers 
							//from the list
							_GAssociationRoleClassEvents_SinkHelper aSinkHelperObject = (_GAssociationRoleClassEvents_SinkHelper) _GAssociationRoleClassEvents_Event_iHandleDelegate[aCont];

						if (aSinkHelperObject.m_AfterAssociateDelegate != null && aSinkHelperObject.m_AfterAssociateDelegate.Equals(aDelegate))
						{				
							//Removing the element from the list
							_GAssociationRoleClassEvents_Event_iHandleDelegate.RemoveAt(aCont);					
							//Unadvising the sink helper
							_GAssociationRoleClassEvents_Event_iEventsConnectionPoint.Unadvise(aSinkHelperObject.m_dwCookie);
							//At this point if the number of event helpers is
							// maintained greater than 1, the event sinks are
							// going to continue living. But if no event handle
							// does exist, we need to release the connection
							// that we have established before.
							
							if (aCount == 1)
							{	
								// Only when this was the last helper; the next add calls Init
								// again.
								System.Runtime.InteropServices.Marshal.ReleaseComObject(_GAssociationRoleClassEvents_Event_iEventsConnectionPoint);
								//Destroying references:
								_GAssociationRoleClassEvents_Event_iEventsConnectionPoint = null;
								_GAssociationRoleClassEvents_Event_iHandleDelegate = null;
							}
							
							// Stops after one removal because the list has shifted under the
							// cached count.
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
		/// One new sink per handler, advised separately, with its own cookie.
		/// </summary>
		public void add_BeforeAssociate(_GAssociationRoleClassEvents_BeforeAssociateEventHandler newDelegate)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				//Verifying whether we need to create a connection point 
				//for this event helper or not.
				if (_GAssociationRoleClassEvents_Event_iEventsConnectionPoint == null) this.Init();

				//Creating a new instance of the _GAssociationRoleClassEvents_SinkHelper  
				//class. This object will receive notifications from 
				//the connectionpoint object.
				_GAssociationRoleClassEvents_SinkHelper anEventSinkInstance = new _GAssociationRoleClassEvents_SinkHelper();

				//Now, we Advise the connection between the 
				//connection point and the sinkhelper. We get a cookie 
				//that identifies the connection. We need to keep a 
				//reference to this cookie.
				int aCookie = 0;
				_GAssociationRoleClassEvents_Event_iEventsConnectionPoint.Advise(anEventSinkInstance, out aCookie);
				
				//Keeping the cookie inside the helper class
				anEventSinkInstance.m_dwCookie = aCookie;

				//Ok, we are ready to add the delegate
				anEventSinkInstance.m_BeforeAssociateDelegate = (_GAssociationRoleClassEvents_BeforeAssociateEventHandler)System.Delegate.Combine(anEventSinkInstance.m_BeforeAssociateDelegate, newDelegate);

				//The only missing step is to keep a reference to this 
				//event helper so we can remove the connection when 
				//the user request.
				_GAssociationRoleClassEvents_Event_iHandleDelegate.Add(anEventSinkInstance);
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}
		
		// The user can request multiple times the same event to be 
		// unadvised. In order to resolve this issue we need to delete one 
		// sinkhelper from the list every time the user makes a request.

		public void remove_BeforeAssociate(_GAssociationRoleClassEvents_BeforeAssociateEventHandler aDelegate)
		{
			// Removes and unadvises the first matching sink only.
			System.Threading.Monitor.Enter(this); 
			
			try
			{
				//We need to verify this because the user can ask for the
				//remove without even making one request for an event.
				int aCount = _GAssociationRoleClassEvents_Event_iHandleDelegate == null ? 0 : _GAssociationRoleClassEvents_Event_iHandleDelegate.Count;
				
				if (aCount > 0)
				{						
					for(int aCont=0; aCont<aCount; aCont++)
					{
							//Extracting one of the event helpers 
							//from the list
							_GAssociationRoleClassEvents_SinkHelper aSinkHelperObject = (_GAssociationRoleClassEvents_SinkHelper) _GAssociationRoleClassEvents_Event_iHandleDelegate[aCont];

						if (aSinkHelperObject.m_BeforeAssociateDelegate != null && aSinkHelperObject.m_BeforeAssociateDelegate.Equals(aDelegate))
						{				
							//Removing the element from the list
							_GAssociationRoleClassEvents_Event_iHandleDelegate.RemoveAt(aCont);					
							//Unadvising the sink helper
							_GAssociationRoleClassEvents_Event_iEventsConnectionPoint.Unadvise(aSinkHelperObject.m_dwCookie);
							//At this point if the number of event helpers is
							// maintained greater than 1, the event sinks are
							// going to continue living. But if no event handle
							// does exist, we need to release the connection
							// that we have established before.
							
							if (aCount == 1)
							{	
								// Only when this was the last helper; the next add calls Init
								// again.
								System.Runtime.InteropServices.Marshal.ReleaseComObject(_GAssociationRoleClassEvents_Event_iEventsConnectionPoint);
								//Destroying references:
								_GAssociationRoleClassEvents_Event_iEventsConnectionPoint = null;
								_GAssociationRoleClassEvents_Event_iHandleDelegate = null;
							}
							
							// Stops after one removal because the list has shifted under the
							// cached count.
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
		
		//Constructor of the event provider class
		public _GAssociationRoleClassEvents_EventProvider(object aGAssociationRoleClassConnectionPoint)
		{
			//Casting and storing inside the proper object:
			_GAssociationRoleClassEvents_Event_iConnectPoint = (System.Runtime.InteropServices.UCOMIConnectionPointContainer) aGAssociationRoleClassConnectionPoint;
		}

		// Implementing IDisposable so the clients can release the connection point
		// When the class implmenting the events provider ends.

		public void Dispose()
		{
			// Runs the finalizer logic directly and then suppresses the finalizer, so cleanup does
			// not run a second time during garbage collection.
			// Finalize(); -- C# forbids calling it directly (CS0245); no finalizer is declared here
			GC.SuppressFinalize(this);
		}
	}


	/// <summary>
	/// No class interface is generated, so COM sees only the event interface this sink implements.
	/// </summary>
	[System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
	public sealed class _GPersistMgrEvents_SinkHelper : _GPersistMgrEvents
	{
		public _GPersistMgrEvents_BeforeDeleteEventHandler m_BeforeDeleteDelegate;
		public _GPersistMgrEvents_AfterUpdateEventHandler m_AfterUpdateDelegate;
		public _GPersistMgrEvents_AfterInsertEventHandler m_AfterInsertDelegate;
		/// <summary>
		/// Cookie returned by Advise. Remove passes it to Unadvise, so it must stay the value that
		/// Advise produced.
		/// </summary>
		public int m_dwCookie;
		
		/// <summary>
		/// Called by the COM server. Any handler that is not set is skipped, since each sink
		/// carries only the one delegate it was created for.
		/// </summary>
		public void BeforeDelete(GPersist pPersist)
		{
			if (m_BeforeDeleteDelegate != null) m_BeforeDeleteDelegate(pPersist);			
		}
		
		public void AfterUpdate(GPersist pPersist)
		{
			if (m_AfterUpdateDelegate != null) m_AfterUpdateDelegate(pPersist);			
		}
		
		public void AfterInsert(GPersist pPersist)
		{
			if (m_AfterInsertDelegate != null) m_AfterInsertDelegate(pPersist);			
		}

		internal _GPersistMgrEvents_SinkHelper()
		{
			m_dwCookie = 0;
			m_BeforeDeleteDelegate = null;
			m_AfterUpdateDelegate = null;
			m_AfterInsertDelegate = null;
		}
	}	
	internal sealed partial class _GPersistMgrEvents_EventProvider : _GPersistMgrEvents_Event, System.IDisposable
	{
		private System.Runtime.InteropServices.UCOMIConnectionPointContainer _GPersistMgrEvents_Event_iConnectPoint;
		private System.Collections.ArrayList _GPersistMgrEvents_Event_iHandleDelegate;
		private System.Runtime.InteropServices.UCOMIConnectionPoint _GPersistMgrEvents_Event_iEventsConnectionPoint;
		
		/// <summary>
		/// Initialization method
		/// </summary>
		private void Init()
		{
			System.Runtime.InteropServices.UCOMIConnectionPoint tempUCOMIConnectionPoint = null;
			// Interface id of the persistence event interface. It must match the server's id for
			// FindConnectionPoint to find it.
			System.Guid IID__GPersistMgrEvents = new System.Guid(new byte[] {0x36, 0x34, 0x71, 0x09, 0x72, 0x9d, 0xd5, 0x11, 0x92, 0x83, 0x00, 0x00, 0xe2, 0x2b, 0x9e, 0xf0});
			
			// Runs only while no sinks are advised, because the helper list is replaced with an
			// empty one just below.
			_GPersistMgrEvents_Event_iConnectPoint.FindConnectionPoint(ref IID__GPersistMgrEvents, out tempUCOMIConnectionPoint);
			_GPersistMgrEvents_Event_iEventsConnectionPoint = (System.Runtime.InteropServices.UCOMIConnectionPoint) tempUCOMIConnectionPoint;
			_GPersistMgrEvents_Event_iHandleDelegate = new System.Collections.ArrayList();						
		}
		
		/// <summary>
		/// Adds one advised sink per handler, under the instance lock; adding the same handler
		/// twice makes it run twice.
		/// </summary>
		public void add_BeforeDelete(_GPersistMgrEvents_BeforeDeleteEventHandler newDelegate)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				//Verifying whether we need to create a connection point 
				//for this event helper or not.
				if (_GPersistMgrEvents_Event_iEventsConnectionPoint == null) this.Init();

				//Creating a new instance of the _GPersistMgrEvents_SinkHelper  
				//class. This object will receive notifications from 
				//the connectionpoint object.
				_GPersistMgrEvents_SinkHelper anEventSinkInstance = new _GPersistMgrEvents_SinkHelper();

				//Now, we Advise the connection between the 
				//connection point and the sinkhelper. We get a cookie 
				//that identifies the connection. We need to keep a 
				//reference to this cookie.
				int aCookie = 0;
				// Each sink is advised separately, and its cookie is kept so only this sink can be
				// unadvised later.
				_GPersistMgrEvents_Event_iEventsConnectionPoint.Advise(anEventSinkInstance, out aCookie);
				
				//Keeping the cookie inside the helper class
				anEventSinkInstance.m_dwCookie = aCookie;

				//Ok, we are ready to add the delegate
				anEventSinkInstance.m_BeforeDeleteDelegate = (_GPersistMgrEvents_BeforeDeleteEventHandler)System.Delegate.Combine(anEventSinkInstance.m_BeforeDeleteDelegate, newDelegate);

				//The only missing step is to keep a reference to this 
				//event helper so we can remove the connection when 
				//the user request.
				_GPersistMgrEvents_Event_iHandleDelegate.Add(anEventSinkInstance);
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}
		
		// The user can request multiple times the same event to be 
		// unadvised. In order to resolve this issue we need to delete one 
		// sinkhelper from the list every time the user makes a request.

		public void remove_BeforeDelete(_GPersistMgrEvents_BeforeDeleteEventHandler aDelegate)
		{
			// Removes one sink per call: the first one whose BeforeDelete delegate equals the
			// argument.
			System.Threading.Monitor.Enter(this); 
			
			try
			{
				//We need to verify this because the user can ask for the
				//remove without even making one request for an event.
				int aCount = _GPersistMgrEvents_Event_iHandleDelegate == null ? 0 : _GPersistMgrEvents_Event_iHandleDelegate.Count;
				
				if (aCount > 0)
				{						
					for(int aCont=0; aCont<aCount; aCont++)
					{
							//Extracting one of the event helpers 
							//from the list
							_GPersistMgrEvents_SinkHelper aSinkHelperObject = (_GPersistMgrEvents_SinkHelper) _GPersistMgrEvents_Event_iHandleDelegate[aCont];

						// Sinks created for other events hold null here and are skipped.
						if (aSinkHelperObject.m_BeforeDeleteDelegate != null && aSinkHelperObject.m_BeforeDeleteDelegate.Equals(aDelegate))
						{				
							//Removing the element from the list
							_GPersistMgrEvents_Event_iHandleDelegate.RemoveAt(aCont);					
							//Unadvising the sink helper
							_GPersistMgrEvents_Event_iEventsConnectionPoint.Unadvise(aSinkHelperObject.m_dwCookie);
							//At this point if the number of event helpers is
							// maintained greater than 1, the event sinks are
							// going to continue living. But if no event handle
							// does exist, we need to release the connection
							// that we have established before.
							
							if (aCount == 1)
							{	
								// Only when this was the last helper; releasing it makes the next
								// add call Init again.
								System.Runtime.InteropServices.Marshal.ReleaseComObject(_GPersistMgrEvents_Event_iEventsConnectionPoint);
								//Destroying references:
								_GPersistMgrEvents_Event_iEventsConnectionPoint = null;
								_GPersistMgrEvents_Event_iHandleDelegate = null;
							}
							
							// Needed because RemoveAt shifts the list and the cached count is now
							// stale.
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
		/// Same per-handler sink pattern as add_BeforeDelete.
		/// </summary>
		public void add_AfterUpdate(_GPersistMgrEvents_AfterUpdateEventHandler newDelegate)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				//Verifying whether we need to create a connection point 
				//for this event helper or not.
				if (_GPersistMgrEvents_Event_iEventsConnectionPoint == null) this.Init();

				//Creating a new instance of the _GPersistMgrEvents_SinkHelper  
				//class. This object will receive notifications from 
				//the connectionpoint object.
				_GPersistMgrEvents_SinkHelper anEventSinkInstance = new _GPersistMgrEvents_SinkHelper();

				//Now, we Advise the connection between the 
				//connection point and the sinkhelper. We get a cookie 
				//that identifies the connection. We need to keep a 
				//reference to this cookie.
				int aCookie = 0;
				_GPersistMgrEvents_Event_iEventsConnectionPoint.Advise(anEventSinkInstance, out aCookie);
				
				//Keeping the cookie inside the helper class
				anEventSinkInstance.m_dwCookie = aCookie;

				//Ok, we are ready to add the delegate
				anEventSinkInstance.m_AfterUpdateDelegate = (_GPersistMgrEvents_AfterUpdateEventHandler)System.Delegate.Combine(anEventSinkInstance.m_AfterUpdateDelegate, newDelegate);

				//The only missing step is to keep a reference to this 
				//event helper so we can remove the connection when 
				//the user request.
				_GPersistMgrEvents_Event_iHandleDelegate.Add(anEventSinkInstance);
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}
		
		// The user can request multiple times the same event to be 
		// unadvised. In order to resolve this issue we need to delete one 
		// sinkhelper from the list every time the user makes a request.

		public void remove_AfterUpdate(_GPersistMgrEvents_AfterUpdateEventHandler aDelegate)
		{
			// Removes the first sink whose AfterUpdate delegate equals the argument.
			System.Threading.Monitor.Enter(this); 
			
			try
			{
				//We need to verify this because the user can ask for the
				//remove without even making one request for an event.
				int aCount = _GPersistMgrEvents_Event_iHandleDelegate == null ? 0 : _GPersistMgrEvents_Event_iHandleDelegate.Count;
				
				if (aCount > 0)
				{						
					for(int aCont=0; aCont<aCount; aCont++)
					{
							//Extracting one of the event helpers 
							//from the list
							_GPersistMgrEvents_SinkHelper aSinkHelperObject = (_GPersistMgrEvents_SinkHelper) _GPersistMgrEvents_Event_iHandleDelegate[aCont];

						if (aSinkHelperObject.m_AfterUpdateDelegate != null && aSinkHelperObject.m_AfterUpdateDelegate.Equals(aDelegate))
						{				
							//Removing the element from the list
							_GPersistMgrEvents_Event_iHandleDelegate.RemoveAt(aCont);					
							//Unadvising the sink helper
							_GPersistMgrEvents_Event_iEventsConnectionPoint.Unadvise(aSinkHelperObject.m_dwCookie);
							//At this point if the number of event helpers is
							// maintained greater than 1, the event sinks are
							// going to continue living. But if no event handle
							// does exist, we need to release the connection
							// that we have established before.
							
							if (aCount == 1)
							{	
								// Only when this was the last helper; the next add calls Init
								// again.
								System.Runtime.InteropServices.Marshal.ReleaseComObject(_GPersistMgrEvents_Event_iEventsConnectionPoint);
								//Destroying references:
								_GPersistMgrEvents_Event_iEventsConnectionPoint = null;
								_GPersistMgrEvents_Event_iHandleDelegate = null;
							}
							
							// Stops after one removal because the list has shifted under the
							// cached count.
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
		/// Same per-handler sink pattern as add_BeforeDelete.
		/// </summary>
		public void add_AfterInsert(_GPersistMgrEvents_AfterInsertEventHandler newDelegate)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				//Verifying whether we need to create a connection point 
				//for this event helper or not.
				if (_GPersistMgrEvents_Event_iEventsConnectionPoint == null) this.Init();

				//Creating a new instance of the _GPersistMgrEvents_SinkHelper  
				//class. This object will receive notifications from 
				//the connectionpoint object.
				_GPersistMgrEvents_SinkHelper anEventSinkInstance = new _GPersistMgrEvents_SinkHelper();

				//Now, we Advise the connection between the 
				//connection point and the sinkhelper. We get a cookie 
				//that identifies the connection. We need to keep a 
				//reference to this cookie.
				int aCookie = 0;
				_GPersistMgrEvents_Event_iEventsConnectionPoint.Advise(anEventSinkInstance, out aCookie);
				
				//Keeping the cookie inside the helper class
				anEventSinkInstance.m_dwCookie = aCookie;

				//Ok, we are ready to add the delegate
				anEventSinkInstance.m_AfterInsertDelegate = (_GPersistMgrEvents_AfterInsertEventHandler)System.Delegate.Combine(anEventSinkInstance.m_AfterInsertDelegate, newDelegate);

				//The only missing step is to keep a reference to this 
				//event helper so we can remove the connection when 
				//the user request.
				_GPersistMgrEvents_Event_iHandleDelegate.Add(anEventSinkInstance);
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}
		
		// The user can request multiple times the same event to be 
		// unadvised. In order to resolve this issue we need to delete one 
		// sinkhelper from the list every time the user makes a request.

		public void remove_AfterInsert(_GPersistMgrEvents_AfterInsertEventHandler aDelegate)
		{
			// Removes the first sink whose AfterInsert delegate equals the argument.
			System.Threading.Monitor.Enter(this); 
			
			try
			{
				//We need to verify this because the user can ask for the
				//remove without even making one request for an event.
				int aCount = _GPersistMgrEvents_Event_iHandleDelegate == null ? 0 : _GPersistMgrEvents_Event_iHandleDelegate.Count;
				
				if (aCount > 0)
				{						
					for(int aCont=0; aCont<aCount; aCont++)
					{
							//Extracting one of the event helpers 
							//from the list
							_GPersistMgrEvents_SinkHelper aSinkHelperObject = (_GPersistMgrEvents_SinkHelper) _GPersistMgrEvents_Event_iHandleDelegate[aCont];

						if (aSinkHelperObject.m_AfterInsertDelegate != null && aSinkHelperObject.m_AfterInsertDelegate.Equals(aDelegate))
						{				
							//Removing the element from the list
							_GPersistMgrEvents_Event_iHandleDelegate.RemoveAt(aCont);					
							//Unadvising the sink helper
							_GPersistMgrEvents_Event_iEventsConnectionPoint.Unadvise(aSinkHelperObject.m_dwCookie);
							//At this point if the number of event helpers is
							// maintained greater than 1, the event sinks are
							// going to continue living. But if no event handle
							// does exist, we need to release the connection
							// that we have established before.
							
							if (aCount == 1)
							{	
								// Only when this was the last helper; the next add calls Init
								// again.
								System.Runtime.InteropServices.Marshal.ReleaseComObject(_GPersistMgrEvents_Event_iEventsConnectionPoint);
								//Destroying references:
								_GPersistMgrEvents_Event_iEventsConnectionPoint = null;
								_GPersistMgrEvents_Event_iHandleDelegate = null;
							}
							
							// Stops after one removal because the list has shifted under the
							// cached count.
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
		
		//Constructor of the event provider class
		public _GPersistMgrEvents_EventProvider(object aGPersistMgrConnectionPoint)
		{
			//Casting and storing inside the proper object:
			_GPersistMgrEvents_Event_iConnectPoint = (System.Runtime.InteropServices.UCOMIConnectionPointContainer) aGPersistMgrConnectionPoint;
		}

		// Implementing IDisposable so the clients can release the connection point
		// When the class implmenting the events provider ends.

		public void Dispose()
		{
			// Runs the finalizer logic directly, then suppresses the finalizer so it does not run
			// twice.
			// Finalize(); -- C# forbids calling it directly (CS0245); no finalizer is declared here
			GC.SuppressFinalize(this);
		}
	}
}
