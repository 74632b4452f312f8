/*
 * Bridges COM connection-point events to .NET delegates. Each event provider holds a COM object
 * cast to UCOMIConnectionPointContainer and looks up one connection point when the first handler
 * is added. For every added handler it creates a new sink helper, advises that sink on the
 * connection point, and keeps it in a list along with its cookie. The COM source then calls the
 * sink's interface methods, and a sink forwards a call only when the matching delegate field is
 * set. Removing a handler unadvises its sink; removing the last sink releases the connection
 * point, so a later add starts again with the lookup.
 */
namespace Pelrenor.GeoMedia.PClient
{
    using System.Runtime.InteropServices;

    /// <summary>
    /// With ClassInterfaceType.None, COM sees this object only through the event interface it
    /// implements. The connection point calls every method of that interface on every advised sink,
    /// but a sink made by the provider has at most one delegate set. The null checks therefore turn
    /// the other calls into no-ops.
    /// </summary>
    [ClassInterface(ClassInterfaceType.None)]
    public sealed class DGMConnectionEvents_SinkHelper : DGMConnectionEvents
    {
        /// <summary>
        /// Set only by the provider's AfterDisconnect add accessor, right after Advise. It stays
        /// null in sinks made for the other three events.
        /// </summary>
        public DGMConnectionEvents_AfterDisconnectEventHandler m_AfterDisconnectDelegate;

        public DGMConnectionEvents_BeforeDisconnectEventHandler m_BeforeDisconnectDelegate;

        public DGMConnectionEvents_AfterConnectEventHandler m_AfterConnectDelegate;

        public DGMConnectionEvents_BeforeConnectEventHandler m_BeforeConnectDelegate;

        /// <summary>
        /// Cookie returned by Advise for this sink. The provider hands it back to Unadvise when the
        /// handler is removed. It is zero until the add accessor stores it.
        /// </summary>
        public int m_dwCookie;

        public void AfterDisconnect(bool a)
        {
            // A callback that arrives between Advise and the delegate assignment finds null here
            // and is dropped.
            if ((m_AfterDisconnectDelegate != null))
            {
                m_AfterDisconnectDelegate(a);
            }

        }

        /// <summary>
        /// The caller passes the flag by reference. It is handed on as an out argument, so a
        /// handler must assign it, and whatever it writes goes back to the COM caller. With no
        /// delegate set, the flag keeps the value the caller passed.
        /// </summary>
        public void BeforeDisconnect(ref bool a)
        {
            if ((m_BeforeDisconnectDelegate != null))
            {
                m_BeforeDisconnectDelegate(out a);
            }

        }

        public void AfterConnect(bool a)
        {
            if ((m_AfterConnectDelegate != null))
            {
                m_AfterConnectDelegate(a);
            }

        }

        /// <summary>
        /// Same flag flow as BeforeDisconnect: the handler's out value becomes the caller's ref
        /// value.
        /// </summary>
        public void BeforeConnect(ref bool a)
        {
            if ((m_BeforeConnectDelegate != null))
            {
                m_BeforeConnectDelegate(out a);
            }

        }

        /// <summary>
        /// Internal, so only this assembly creates sinks. The provider fills in the cookie and
        /// exactly one delegate after Advise.
        /// </summary>
        internal DGMConnectionEvents_SinkHelper()
        {
            m_dwCookie = 0;
            m_AfterDisconnectDelegate = null;
            m_BeforeDisconnectDelegate = null;
            m_AfterConnectDelegate = null;
            m_BeforeConnectDelegate = null;
        }
    }

    sealed partial class DGMConnectionEvents_EventProvider : DGMConnectionEvents_Event, System.IDisposable
    {
        /// <summary>
        /// Assigned once by the constructor. Init queries it again whenever a handler is added
        /// while no connection point is held.
        /// </summary>
        private System.Runtime.InteropServices.UCOMIConnectionPointContainer m_ConnectionPointContainer;

        /// <summary>
        /// One sink per added handler, across all four events of this provider, in the order they
        /// were added. It is null before the first add and again after the last sink is removed. It
        /// is non-null exactly when m_ConnectionPoint is.
        /// </summary>
        private System.Collections.ArrayList m_aEventSinkHelpers;

        /// <summary>
        /// Null means not connected. Add accessors call Init when they see null, and the remove
        /// path sets it back to null after releasing the last sink.
        /// </summary>
        private System.Runtime.InteropServices.UCOMIConnectionPoint m_ConnectionPoint;

        /// <summary>
        /// Looks up the connection point for this provider's event interface by interface ID and
        /// starts an empty sink list. It runs only inside an add accessor, under the provider lock,
        /// while the connection is null.
        /// </summary>
        private void Init()
        {
            System.Runtime.InteropServices.UCOMIConnectionPoint tempConnectionPoint = null;
            System.Guid tempGUID = new System.Guid(new byte[] {
                        0xDB,
                        0x26,
                        0x56,
                        0x01,
                        0x8D,
                        0x3C,
                        0x98,
                        0x49,
                        0xA3,
                        0xBA,
                        0xBF,
                        0xCB,
                        0x6D,
                        0x09,
                        0x32,
                        0x18});
            // Asks the source for the connection point matching the interface ID built above. That
            // connection point is what every later Advise and Unadvise goes through.
            this.m_ConnectionPointContainer.FindConnectionPoint(ref tempGUID, out tempConnectionPoint);
            this.m_ConnectionPoint = ((System.Runtime.InteropServices.UCOMIConnectionPoint)(tempConnectionPoint));
            // Safe to replace the list here: Init runs only while the connection is null, and the
            // list is null at those times too.
            this.m_aEventSinkHelpers = new System.Collections.ArrayList();
        }

        /// <summary>
        /// Each add makes its own COM subscription. Each remove undoes at most one subscription,
        /// the first one whose delegate equals the value.
        /// </summary>
        public event DGMConnectionEvents_AfterDisconnectEventHandler AfterDisconnect
        {
            add
            {
                // Locks on the provider itself, because all its add and remove accessors share the
                // list and the connection point. The finally releases the lock even when Advise or
                // Init throws.
                System.Threading.Monitor.Enter(this);
                try
                {
                    // Lazy connect, triggered by the first subscriber or the first one after
                    // everything was removed.
                    if ((this.m_ConnectionPoint == null))
                    {
                        this.Init();
                    }
                    // A new sink per handler. Adding the same delegate twice gives two sinks, two
                    // cookies and two calls per event, and takes two removes to undo.
                    DGMConnectionEvents_SinkHelper tempSinkHelper = new DGMConnectionEvents_SinkHelper();
                    int tempCookie = 0;
                    // Advise registers the sink with the COM source and returns the cookie needed
                    // for Unadvise. If it throws, the sink is never added to the list.
                    this.m_ConnectionPoint.Advise(tempSinkHelper, out tempCookie);
                    tempSinkHelper.m_dwCookie = tempCookie;
                    tempSinkHelper.m_AfterDisconnectDelegate = value;
                    this.m_aEventSinkHelpers.Add(tempSinkHelper);
                }
                finally
                {
                    System.Threading.Monitor.Exit(this);
                }

            }
            remove
            {
                System.Threading.Monitor.Enter(this);
                try
                {
                    // The count is taken once, before the scan. A null list means nothing is
                    // subscribed, so the remove is a no-op. For example, one AfterDisconnect
                    // handler plus one AfterConnect handler gives tempCount 2.
                    int tempCount = ((this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count);
                    int tempIndex = 0;
                    if ((0 < tempCount))
                    {
                        // Linear scan for the first sink whose AfterDisconnect delegate equals
                        // value. Sinks made for other events hold null here and are skipped. If
                        // nothing matches, the list and connection are left unchanged.
                        do
                        {
                            DGMConnectionEvents_SinkHelper tempSinkHelper = ((DGMConnectionEvents_SinkHelper)(this.m_aEventSinkHelpers[tempIndex]));
                            if (((tempSinkHelper.m_AfterDisconnectDelegate != null)
                                        && tempSinkHelper.m_AfterDisconnectDelegate.Equals(value)))
                            {
                                // Only the first match is removed, and the loop always breaks
                                // right after. The index shift caused by RemoveAt therefore never
                                // affects the scan.
                                this.m_aEventSinkHelpers.RemoveAt(tempIndex);
                                this.m_ConnectionPoint.Unadvise(tempSinkHelper.m_dwCookie);
                                // Other sinks, for any event of this provider, still use the
                                // connection, so it stays open. In the example above, removing the
                                // AfterDisconnect handler leaves tempCount 2 > 1, and the
                                // AfterConnect sink stays advised.
                                if ((tempCount > 1))
                                {
                                    break;
                                }

                                // The only sink is gone. Release the RCW's reference to the
                                // connection point and null both fields, so the next add goes
                                // through Init again.
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                                break;
                            }

                            tempIndex = (tempIndex + 1);
                        }
                        while ((tempIndex < tempCount));
                    }

                }
                finally
                {
                    System.Threading.Monitor.Exit(this);
                }

            }
        }

        /// <summary>
        /// Same subscribe and unsubscribe scheme as AfterDisconnect, but keyed on
        /// m_BeforeDisconnectDelegate. It shares the same list, lock and connection point.
        /// </summary>
        public event DGMConnectionEvents_BeforeDisconnectEventHandler BeforeDisconnect
        {
            add
            {
                // Same provider-wide lock as the other accessors, so adds for different events
                // cannot race on Init or the list.
                System.Threading.Monitor.Enter(this);
                try
                {
                    if ((this.m_ConnectionPoint == null))
                    {
                        this.Init();
                    }
                    DGMConnectionEvents_SinkHelper tempSinkHelper = new DGMConnectionEvents_SinkHelper();
                    int tempCookie = 0;
                    this.m_ConnectionPoint.Advise(tempSinkHelper, out tempCookie);
                    tempSinkHelper.m_dwCookie = tempCookie;
                    // Only this field is set, so the sink ignores AfterDisconnect, AfterConnect
                    // and BeforeConnect calls from the source.
                    tempSinkHelper.m_BeforeDisconnectDelegate = value;
                    this.m_aEventSinkHelpers.Add(tempSinkHelper);
                }
                finally
                {
                    System.Threading.Monitor.Exit(this);
                }

            }
            remove
            {
                System.Threading.Monitor.Enter(this);
                try
                {
                    // The total count covers sinks of every event, not just BeforeDisconnect ones.
                    int tempCount = ((this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count);
                    int tempIndex = 0;
                    if ((0 < tempCount))
                    {
                        do
                        {
                            DGMConnectionEvents_SinkHelper tempSinkHelper = ((DGMConnectionEvents_SinkHelper)(this.m_aEventSinkHelpers[tempIndex]));
                            if (((tempSinkHelper.m_BeforeDisconnectDelegate != null)
                                        && tempSinkHelper.m_BeforeDisconnectDelegate.Equals(value)))
                            {
                                this.m_aEventSinkHelpers.RemoveAt(tempIndex);
                                this.m_ConnectionPoint.Unadvise(tempSinkHelper.m_dwCookie);
                                // Keep the connection while any other sink remains in the list.
                                if ((tempCount > 1))
                                {
                                    break;
                                }

                                // Tearing down the connection only after the last sink's Unadvise
                                // keeps the cookie valid for that call.
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                                break;
                            }

                            tempIndex = (tempIndex + 1);
                        }
                        while ((tempIndex < tempCount));
                    }

                }
                finally
                {
                    System.Threading.Monitor.Exit(this);
                }

            }
        }

        /// <summary>
        /// AfterConnect follows the same pattern; its sinks hold only m_AfterConnectDelegate.
        /// </summary>
        public event DGMConnectionEvents_AfterConnectEventHandler AfterConnect
        {
            add
            {
                System.Threading.Monitor.Enter(this);
                try
                {
                    if ((this.m_ConnectionPoint == null))
                    {
                        this.Init();
                    }
                    DGMConnectionEvents_SinkHelper tempSinkHelper = new DGMConnectionEvents_SinkHelper();
                    int tempCookie = 0;
                    this.m_ConnectionPoint.Advise(tempSinkHelper, out tempCookie);
                    tempSinkHelper.m_dwCookie = tempCookie;
                    // The delegate is stored after Advise, so the null check in the sink covers
                    // any callback that arrives first.
                    tempSinkHelper.m_AfterConnectDelegate = value;
                    this.m_aEventSinkHelpers.Add(tempSinkHelper);
                }
                finally
                {
                    System.Threading.Monitor.Exit(this);
                }

            }
            remove
            {
                System.Threading.Monitor.Enter(this);
                try
                {
                    int tempCount = ((this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count);
                    int tempIndex = 0;
                    if ((0 < tempCount))
                    {
                        do
                        {
                            DGMConnectionEvents_SinkHelper tempSinkHelper = ((DGMConnectionEvents_SinkHelper)(this.m_aEventSinkHelpers[tempIndex]));
                            // Delegate equality decides the match, so removing a handler that was
                            // never added here does nothing.
                            if (((tempSinkHelper.m_AfterConnectDelegate != null)
                                        && tempSinkHelper.m_AfterConnectDelegate.Equals(value)))
                            {
                                this.m_aEventSinkHelpers.RemoveAt(tempIndex);
                                this.m_ConnectionPoint.Unadvise(tempSinkHelper.m_dwCookie);
                                if ((tempCount > 1))
                                {
                                    break;
                                }

                                // Reached only when tempCount was 1 and that single sink matched.
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                                break;
                            }

                            tempIndex = (tempIndex + 1);
                        }
                        while ((tempIndex < tempCount));
                    }

                }
                finally
                {
                    System.Threading.Monitor.Exit(this);
                }

            }
        }

        /// <summary>
        /// BeforeConnect follows the same pattern. Its handlers receive the flag as an out
        /// parameter through the sink.
        /// </summary>
        public event DGMConnectionEvents_BeforeConnectEventHandler BeforeConnect
        {
            add
            {
                System.Threading.Monitor.Enter(this);
                try
                {
                    if ((this.m_ConnectionPoint == null))
                    {
                        this.Init();
                    }
                    DGMConnectionEvents_SinkHelper tempSinkHelper = new DGMConnectionEvents_SinkHelper();
                    int tempCookie = 0;
                    this.m_ConnectionPoint.Advise(tempSinkHelper, out tempCookie);
                    tempSinkHelper.m_dwCookie = tempCookie;
                    // Only this field is set, so this sink forwards only the BeforeConnect calls.
                    tempSinkHelper.m_BeforeConnectDelegate = value;
                    this.m_aEventSinkHelpers.Add(tempSinkHelper);
                }
                finally
                {
                    System.Threading.Monitor.Exit(this);
                }

            }
            remove
            {
                System.Threading.Monitor.Enter(this);
                try
                {
                    int tempCount = ((this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count);
                    int tempIndex = 0;
                    if ((0 < tempCount))
                    {
                        do
                        {
                            DGMConnectionEvents_SinkHelper tempSinkHelper = ((DGMConnectionEvents_SinkHelper)(this.m_aEventSinkHelpers[tempIndex]));
                            // Sinks for the other three events have this field null and fail the
                            // first test.
                            if (((tempSinkHelper.m_BeforeConnectDelegate != null)
                                        && tempSinkHelper.m_BeforeConnectDelegate.Equals(value)))
                            {
                                this.m_aEventSinkHelpers.RemoveAt(tempIndex);
                                this.m_ConnectionPoint.Unadvise(tempSinkHelper.m_dwCookie);
                                if ((tempCount > 1))
                                {
                                    break;
                                }

                                // Everything is reset here, so a later BeforeConnect or other add
                                // re-runs Init.
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                                break;
                            }

                            tempIndex = (tempIndex + 1);
                        }
                        while ((tempIndex < tempCount));
                    }

                }
                finally
                {
                    System.Threading.Monitor.Exit(this);
                }

            }
        }

        /// <summary>
        /// Casting here means an object that does not implement UCOMIConnectionPointContainer fails
        /// at construction. No COM call is made until the first add.
        /// </summary>
        public DGMConnectionEvents_EventProvider(object container)
        {
            this.m_ConnectionPointContainer = ((System.Runtime.InteropServices.UCOMIConnectionPointContainer)(container));
        }

        /// <summary>
        /// Finds a non-public instance method named Finalize on this type by reflection and runs
        /// it. It then tells the GC not to run finalization for this object again.
        /// </summary>
        public void Dispose()
        {
            typeof(DGMConnectionEvents_EventProvider).GetMethod("Finalize", System.Reflection.BindingFlags.Instance | System.Reflection.BindingFlags.NonPublic).Invoke(this, null);
            System.GC.SuppressFinalize(this);
        }
    }

    /// <summary>
    /// Sink for the selection events. As with the connection sink, the source calls all three
    /// methods on every advised sink, and only the one with its delegate set forwards.
    /// </summary>
    [ClassInterface(ClassInterfaceType.None)]
    public sealed class _DDocSelectedObjectsEvents_SinkHelper : _DDocSelectedObjectsEvents
    {
        /// <summary>
        /// Set only by the ClearObjects add accessor. It is null in sinks made for RemoveObject or
        /// AddObject.
        /// </summary>
        public _DDocSelectedObjectsEvents_ClearObjectsEventHandler m_ClearObjectsDelegate;

        public _DDocSelectedObjectsEvents_RemoveObjectEventHandler m_RemoveObjectDelegate;

        public _DDocSelectedObjectsEvents_AddObjectEventHandler m_AddObjectDelegate;

        /// <summary>
        /// Cookie from Advise, used by the provider's Unadvise when this handler is removed.
        /// </summary>
        public int m_dwCookie;

        public void ClearObjects()
        {
            if ((m_ClearObjectsDelegate != null))
            {
                m_ClearObjectsDelegate();
            }

        }

        /// <summary>
        /// The object argument is forwarded unchanged to the handler.
        /// </summary>
        public void RemoveObject(object a)
        {
            if ((m_RemoveObjectDelegate != null))
            {
                m_RemoveObjectDelegate(a);
            }

        }

        public void AddObject(object a)
        {
            if ((m_AddObjectDelegate != null))
            {
                m_AddObjectDelegate(a);
            }

        }

        /// <summary>
        /// Starts with no cookie and no delegate. The provider assigns both after Advise.
        /// </summary>
        internal _DDocSelectedObjectsEvents_SinkHelper()
        {
            m_dwCookie = 0;
            m_ClearObjectsDelegate = null;
            m_RemoveObjectDelegate = null;
            m_AddObjectDelegate = null;
        }
    }

    sealed partial class _DDocSelectedObjectsEvents_EventProvider : _DDocSelectedObjectsEvents_Event, System.IDisposable
    {
        /// <summary>
        /// Assigned once by the constructor. Init uses it to find the connection point.
        /// </summary>
        private System.Runtime.InteropServices.UCOMIConnectionPointContainer m_ConnectionPointContainer;

        /// <summary>
        /// Sinks for all three selection events share this list. It is null whenever no connection
        /// is held.
        /// </summary>
        private System.Collections.ArrayList m_aEventSinkHelpers;

        /// <summary>
        /// Null means not connected, and the next add triggers Init.
        /// </summary>
        private System.Runtime.InteropServices.UCOMIConnectionPoint m_ConnectionPoint;

        /// <summary>
        /// Runs only under the provider lock, inside an add accessor, while the connection is null.
        /// It finds the connection point for the selection event interface and starts an empty
        /// list.
        /// </summary>
        private void Init()
        {
            System.Runtime.InteropServices.UCOMIConnectionPoint tempConnectionPoint = null;
            System.Guid tempGUID = new System.Guid(new byte[] {
                        0xCC,
                        0x2A,
                        0x0B,
                        0x5B,
                        0xB2,
                        0x34,
                        0x9F,
                        0x4B,
                        0xB1,
                        0xDD,
                        0xC0,
                        0xFC,
                        0x35,
                        0x67,
                        0xBD,
                        0x81});
            // The interface ID built above selects which of the container's connection points this
            // provider subscribes to.
            this.m_ConnectionPointContainer.FindConnectionPoint(ref tempGUID, out tempConnectionPoint);
            this.m_ConnectionPoint = ((System.Runtime.InteropServices.UCOMIConnectionPoint)(tempConnectionPoint));
            this.m_aEventSinkHelpers = new System.Collections.ArrayList();
        }

        public event _DDocSelectedObjectsEvents_ClearObjectsEventHandler ClearObjects
        {
            add
            {
                // One lock per provider instance, shared by all add and remove accessors of this
                // class.
                System.Threading.Monitor.Enter(this);
                try
                {
                    if ((this.m_ConnectionPoint == null))
                    {
                        this.Init();
                    }
                    // One sink per handler. Adding the same delegate twice needs two removes.
                    _DDocSelectedObjectsEvents_SinkHelper tempSinkHelper = new _DDocSelectedObjectsEvents_SinkHelper();
                    int tempCookie = 0;
                    // The cookie from Advise is the only handle for later Unadvise, so it is
                    // stored on the sink.
                    this.m_ConnectionPoint.Advise(tempSinkHelper, out tempCookie);
                    tempSinkHelper.m_dwCookie = tempCookie;
                    tempSinkHelper.m_ClearObjectsDelegate = value;
                    this.m_aEventSinkHelpers.Add(tempSinkHelper);
                }
                finally
                {
                    System.Threading.Monitor.Exit(this);
                }

            }
            remove
            {
                System.Threading.Monitor.Enter(this);
                try
                {
                    // Zero when the list is null, which makes the remove a no-op.
                    int tempCount = ((this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count);
                    int tempIndex = 0;
                    if ((0 < tempCount))
                    {
                        do
                        {
                            _DDocSelectedObjectsEvents_SinkHelper tempSinkHelper = ((_DDocSelectedObjectsEvents_SinkHelper)(this.m_aEventSinkHelpers[tempIndex]));
                            if (((tempSinkHelper.m_ClearObjectsDelegate != null)
                                        && tempSinkHelper.m_ClearObjectsDelegate.Equals(value)))
                            {
                                // The first match is removed and the loop stops, so later sinks
                                // with equal delegates stay subscribed.
                                this.m_aEventSinkHelpers.RemoveAt(tempIndex);
                                this.m_ConnectionPoint.Unadvise(tempSinkHelper.m_dwCookie);
                                // With two or more sinks before the removal, the connection stays
                                // open for the rest.
                                if ((tempCount > 1))
                                {
                                    break;
                                }

                                // The last sink is gone: release the connection point and reset
                                // both fields, so the next add reconnects.
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                                break;
                            }

                            tempIndex = (tempIndex + 1);
                        }
                        while ((tempIndex < tempCount));
                    }

                }
                finally
                {
                    System.Threading.Monitor.Exit(this);
                }

            }
        }

        /// <summary>
        /// Same scheme for RemoveObject, keyed on m_RemoveObjectDelegate.
        /// </summary>
        public event _DDocSelectedObjectsEvents_RemoveObjectEventHandler RemoveObject
        {
            add
            {
                System.Threading.Monitor.Enter(this);
                try
                {
                    if ((this.m_ConnectionPoint == null))
                    {
                        this.Init();
                    }
                    _DDocSelectedObjectsEvents_SinkHelper tempSinkHelper = new _DDocSelectedObjectsEvents_SinkHelper();
                    int tempCookie = 0;
                    this.m_ConnectionPoint.Advise(tempSinkHelper, out tempCookie);
                    tempSinkHelper.m_dwCookie = tempCookie;
                    // Only this delegate is set, so the sink ignores ClearObjects and AddObject
                    // calls.
                    tempSinkHelper.m_RemoveObjectDelegate = value;
                    this.m_aEventSinkHelpers.Add(tempSinkHelper);
                }
                finally
                {
                    System.Threading.Monitor.Exit(this);
                }

            }
            remove
            {
                System.Threading.Monitor.Enter(this);
                try
                {
                    int tempCount = ((this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count);
                    int tempIndex = 0;
                    if ((0 < tempCount))
                    {
                        do
                        {
                            // Entries are always sinks of this type, because only the add
                            // accessors of this class insert them.
                            _DDocSelectedObjectsEvents_SinkHelper tempSinkHelper = ((_DDocSelectedObjectsEvents_SinkHelper)(this.m_aEventSinkHelpers[tempIndex]));
                            if (((tempSinkHelper.m_RemoveObjectDelegate != null)
                                        && tempSinkHelper.m_RemoveObjectDelegate.Equals(value)))
                            {
                                this.m_aEventSinkHelpers.RemoveAt(tempIndex);
                                this.m_ConnectionPoint.Unadvise(tempSinkHelper.m_dwCookie);
                                if ((tempCount > 1))
                                {
                                    break;
                                }

                                // Reached only when this was the sole sink for any of the three
                                // events.
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                                break;
                            }

                            tempIndex = (tempIndex + 1);
                        }
                        while ((tempIndex < tempCount));
                    }

                }
                finally
                {
                    System.Threading.Monitor.Exit(this);
                }

            }
        }

        /// <summary>
        /// Same scheme for AddObject, keyed on m_AddObjectDelegate.
        /// </summary>
        public event _DDocSelectedObjectsEvents_AddObjectEventHandler AddObject
        {
            add
            {
                System.Threading.Monitor.Enter(this);
                try
                {
                    if ((this.m_ConnectionPoint == null))
                    {
                        this.Init();
                    }
                    _DDocSelectedObjectsEvents_SinkHelper tempSinkHelper = new _DDocSelectedObjectsEvents_SinkHelper();
                    int tempCookie = 0;
                    this.m_ConnectionPoint.Advise(tempSinkHelper, out tempCookie);
                    tempSinkHelper.m_dwCookie = tempCookie;
                    // Only this delegate is set on the new sink.
                    tempSinkHelper.m_AddObjectDelegate = value;
                    this.m_aEventSinkHelpers.Add(tempSinkHelper);
                }
                finally
                {
                    System.Threading.Monitor.Exit(this);
                }

            }
            remove
            {
                System.Threading.Monitor.Enter(this);
                try
                {
                    int tempCount = ((this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count);
                    int tempIndex = 0;
                    if ((0 < tempCount))
                    {
                        do
                        {
                            _DDocSelectedObjectsEvents_SinkHelper tempSinkHelper = ((_DDocSelectedObjectsEvents_SinkHelper)(this.m_aEventSinkHelpers[tempIndex]));
                            // Null delegates (sinks made for other events) are skipped before
                            // Equals is called.
                            if (((tempSinkHelper.m_AddObjectDelegate != null)
                                        && tempSinkHelper.m_AddObjectDelegate.Equals(value)))
                            {
                                this.m_aEventSinkHelpers.RemoveAt(tempIndex);
                                this.m_ConnectionPoint.Unadvise(tempSinkHelper.m_dwCookie);
                                if ((tempCount > 1))
                                {
                                    break;
                                }

                                // The connection point is released once, after the final Unadvise.
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                                break;
                            }

                            tempIndex = (tempIndex + 1);
                        }
                        while ((tempIndex < tempCount));
                    }

                }
                finally
                {
                    System.Threading.Monitor.Exit(this);
                }

            }
        }

        /// <summary>
        /// The cast fails at once if the object is not a connection point container. No lookup
        /// happens until the first add.
        /// </summary>
        public _DDocSelectedObjectsEvents_EventProvider(object container)
        {
            this.m_ConnectionPointContainer = ((System.Runtime.InteropServices.UCOMIConnectionPointContainer)(container));
        }

        /// <summary>
        /// Invokes a non-public instance Finalize by reflection, then suppresses GC finalization
        /// for this object.
        /// </summary>
        public void Dispose()
        {
            typeof(_DDocSelectedObjectsEvents_EventProvider).GetMethod("Finalize", System.Reflection.BindingFlags.Instance | System.Reflection.BindingFlags.NonPublic).Invoke(this, null);
            System.GC.SuppressFinalize(this);
        }
    }

    /// <summary>
    /// Sink for the property-change event. It has a single method, so its one delegate decides
    /// whether anything happens.
    /// </summary>
    [ClassInterface(ClassInterfaceType.None)]
    public sealed class ExtendedPropertySetEvents_SinkHelper : ExtendedPropertySetEvents
    {
        /// <summary>
        /// Set by the provider's Change add accessor. A sink is made per handler.
        /// </summary>
        public ExtendedPropertySetEvents_ChangeEventHandler m_ChangeDelegate;

        /// <summary>
        /// Advise cookie, passed back to Unadvise on removal.
        /// </summary>
        public int m_dwCookie;

        /// <summary>
        /// Forwards all three arguments unchanged. A call with no delegate set is ignored.
        /// </summary>
        public void Change(string a, object b, short c)
        {
            if ((m_ChangeDelegate != null))
            {
                m_ChangeDelegate(a, b, c);
            }

        }

        /// <summary>
        /// Cookie zero and no delegate until the provider's add accessor fills them in.
        /// </summary>
        internal ExtendedPropertySetEvents_SinkHelper()
        {
            m_dwCookie = 0;
            m_ChangeDelegate = null;
        }
    }

    sealed partial class ExtendedPropertySetEvents_EventProvider : ExtendedPropertySetEvents_Event, System.IDisposable
    {
        /// <summary>
        /// Assigned once by the constructor. It is queried for the connection point on each
        /// reconnect.
        /// </summary>
        private System.Runtime.InteropServices.UCOMIConnectionPointContainer m_ConnectionPointContainer;

        /// <summary>
        /// Holds one sink per Change handler. It is null when disconnected.
        /// </summary>
        private System.Collections.ArrayList m_aEventSinkHelpers;

        /// <summary>
        /// Null until the first add and again after the last remove.
        /// </summary>
        private System.Runtime.InteropServices.UCOMIConnectionPoint m_ConnectionPoint;

        /// <summary>
        /// Lazily finds the connection point for the property-set event interface. It is called
        /// only under the provider lock while disconnected.
        /// </summary>
        private void Init()
        {
            System.Runtime.InteropServices.UCOMIConnectionPoint tempConnectionPoint = null;
            System.Guid tempGUID = new System.Guid(new byte[] {
                        0xA0,
                        0xCD,
                        0x15,
                        0x3A,
                        0x0A,
                        0x44,
                        0xD1,
                        0x11,
                        0x98,
                        0x11,
                        0x00,
                        0x60,
                        0x97,
                        0x2D,
                        0x9D,
                        0xB7});
            // The interface ID above picks the event interface on the container.
            this.m_ConnectionPointContainer.FindConnectionPoint(ref tempGUID, out tempConnectionPoint);
            this.m_ConnectionPoint = ((System.Runtime.InteropServices.UCOMIConnectionPoint)(tempConnectionPoint));
            this.m_aEventSinkHelpers = new System.Collections.ArrayList();
        }

        public event ExtendedPropertySetEvents_ChangeEventHandler Change
        {
            add
            {
                // Provider-wide lock, because the list and the connection point are shared state.
                System.Threading.Monitor.Enter(this);
                try
                {
                    if ((this.m_ConnectionPoint == null))
                    {
                        this.Init();
                    }
                    ExtendedPropertySetEvents_SinkHelper tempSinkHelper = new ExtendedPropertySetEvents_SinkHelper();
                    int tempCookie = 0;
                    // Each handler gets its own Advise and cookie. The sink joins the list only if
                    // Advise succeeds.
                    this.m_ConnectionPoint.Advise(tempSinkHelper, out tempCookie);
                    tempSinkHelper.m_dwCookie = tempCookie;
                    tempSinkHelper.m_ChangeDelegate = value;
                    this.m_aEventSinkHelpers.Add(tempSinkHelper);
                }
                finally
                {
                    System.Threading.Monitor.Exit(this);
                }

            }
            remove
            {
                System.Threading.Monitor.Enter(this);
                try
                {
                    // Zero when nothing has been added or everything was removed, so the remove is
                    // a no-op.
                    int tempCount = ((this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count);
                    int tempIndex = 0;
                    if ((0 < tempCount))
                    {
                        do
                        {
                            ExtendedPropertySetEvents_SinkHelper tempSinkHelper = ((ExtendedPropertySetEvents_SinkHelper)(this.m_aEventSinkHelpers[tempIndex]));
                            // Finds the first sink whose delegate equals value. Duplicate handlers
                            // are removed one per call.
                            if (((tempSinkHelper.m_ChangeDelegate != null)
                                        && tempSinkHelper.m_ChangeDelegate.Equals(value)))
                            {
                                this.m_aEventSinkHelpers.RemoveAt(tempIndex);
                                this.m_ConnectionPoint.Unadvise(tempSinkHelper.m_dwCookie);
                                // With only one event on this provider, any count above 1 means
                                // other Change handlers are still attached.
                                if ((tempCount > 1))
                                {
                                    break;
                                }

                                // This was the last handler: release the connection point and
                                // reset, so a new add re-runs Init.
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                                break;
                            }

                            tempIndex = (tempIndex + 1);
                        }
                        while ((tempIndex < tempCount));
                    }

                }
                finally
                {
                    System.Threading.Monitor.Exit(this);
                }

            }
        }

        /// <summary>
        /// Casts immediately, so a wrong object type fails here. COM subscription waits for the
        /// first add.
        /// </summary>
        public ExtendedPropertySetEvents_EventProvider(object container)
        {
            this.m_ConnectionPointContainer = ((System.Runtime.InteropServices.UCOMIConnectionPointContainer)(container));
        }

        /// <summary>
        /// Runs the type's non-public Finalize by reflection and then suppresses GC finalization.
        /// </summary>
        public void Dispose()
        {
            typeof(ExtendedPropertySetEvents_EventProvider).GetMethod("Finalize", System.Reflection.BindingFlags.Instance | System.Reflection.BindingFlags.NonPublic).Invoke(this, null);
            System.GC.SuppressFinalize(this);
        }
    }

    /// <summary>
    /// Sink for the collection-level connection events. Each of its twelve methods forwards only
    /// when its own delegate is set. Before methods pass their flag back to the caller through out
    /// parameters, and After methods pass values in only.
    /// </summary>
    [ClassInterface(ClassInterfaceType.None)]
    public sealed class DGMConnectionsEvents_SinkHelper : DGMConnectionsEvents
    {
        /// <summary>
        /// Each delegate field stays null unless a subscriber for that event assigns it. Calls for
        /// the other events then do nothing.
        /// </summary>
        public DGMConnectionsEvents_AfterRemoveEventHandler m_AfterRemoveDelegate;

        public DGMConnectionsEvents_BeforeRemoveEventHandler m_BeforeRemoveDelegate;

        public DGMConnectionsEvents_AfterAppendEventHandler m_AfterAppendDelegate;

        public DGMConnectionsEvents_BeforeAppendEventHandler m_BeforeAppendDelegate;

        public DGMConnectionsEvents_AfterDisconnectEventHandler m_AfterDisconnectDelegate;

        public DGMConnectionsEvents_BeforeDisconnectEventHandler m_BeforeDisconnectDelegate;

        public DGMConnectionsEvents_AfterConnectEventHandler m_AfterConnectDelegate;

        public DGMConnectionsEvents_BeforeConnectEventHandler m_BeforeConnectDelegate;

        public DGMConnectionsEvents_AfterDeleteEventHandler m_AfterDeleteDelegate;

        public DGMConnectionsEvents_BeforeDeleteEventHandler m_BeforeDeleteDelegate;

        public DGMConnectionsEvents_AfterAddEventHandler m_AfterAddDelegate;

        public DGMConnectionsEvents_BeforeAddEventHandler m_BeforeAddDelegate;

        /// <summary>
        /// Cookie from Advise, kept so the subscription can be undone with Unadvise.
        /// </summary>
        public int m_dwCookie;

        /// <summary>
        /// Forwards the object and the flag to the handler unchanged.
        /// </summary>
        public void AfterRemove(object a, bool b)
        {
            if ((m_AfterRemoveDelegate != null))
            {
                m_AfterRemoveDelegate(a, b);
            }

        }

        /// <summary>
        /// The ref flag from the caller becomes an out argument, so the handler must set it, and
        /// that value returns to the COM caller.
        /// </summary>
        public void BeforeRemove(object a, ref bool b)
        {
            if ((m_BeforeRemoveDelegate != null))
            {
                m_BeforeRemoveDelegate(a, out b);
            }

        }

        public void AfterAppend(object a, bool b)
        {
            if ((m_AfterAppendDelegate != null))
            {
                m_AfterAppendDelegate(a, b);
            }

        }

        /// <summary>
        /// Same out flow as BeforeRemove: the handler's value replaces the caller's flag.
        /// </summary>
        public void BeforeAppend(object a, ref bool b)
        {
            if ((m_BeforeAppendDelegate != null))
            {
                m_BeforeAppendDelegate(a, out b);
            }

        }

        public void AfterDisconnect(object a, bool b)
        {
            if ((m_AfterDisconnectDelegate != null))
            {
                m_AfterDisconnectDelegate(a, b);
            }

        }

        /// <summary>
        /// If no delegate is set, the caller's flag is left untouched.
        /// </summary>
        public void BeforeDisconnect(object a, ref bool b)
        {
            if ((m_BeforeDisconnectDelegate != null))
            {
                m_BeforeDisconnectDelegate(a, out b);
            }

        }

        public void AfterConnect(object a, bool b)
        {
            if ((m_AfterConnectDelegate != null))
            {
                m_AfterConnectDelegate(a, b);
            }

        }

        /// <summary>
        /// The handler decides the flag value that goes back to the source.
        /// </summary>
        public void BeforeConnect(object a, ref bool b)
        {
            if ((m_BeforeConnectDelegate != null))
            {
                m_BeforeConnectDelegate(a, out b);
            }

        }

        public void AfterDelete(object a, bool b)
        {
            if ((m_AfterDeleteDelegate != null))
            {
                m_AfterDeleteDelegate(a, b);
            }

        }

        /// <summary>
        /// The flag returns to the caller through the ref parameter after the handler assigns it.
        /// </summary>
        public void BeforeDelete(object a, ref bool b)
        {
            if ((m_BeforeDeleteDelegate != null))
            {
                m_BeforeDeleteDelegate(a, out b);
            }

        }

        public void AfterAdd(object a, bool b)
        {
            if ((m_AfterAddDelegate != null))
            {
                m_AfterAddDelegate(a, b);
            }

        }

        /// <summary>
        /// The first argument here is a string, unlike the object argument of the other Before
        /// methods, and it is passed through as a string.
        /// </summary>
        public void BeforeAdd(string a, ref bool b)
        {
            if ((m_BeforeAddDelegate != null))
            {
                m_BeforeAddDelegate(a, out b);
            }

        }

        /// <summary>
        /// Internal, so only this assembly creates these sinks. The cookie starts at zero and every
        /// delegate starts null.
        /// </summary>
        internal DGMConnectionsEvents_SinkHelper()
        {
            m_dwCookie = 0;
            m_AfterRemoveDelegate = null;
            m_BeforeRemoveDelegate = null;
            m_AfterAppendDelegate = null;
            m_BeforeAppendDelegate = null;
            m_AfterDisconnectDelegate = null;
            m_BeforeDisconnectDelegate = null;
            m_AfterConnectDelegate = null;
            m_BeforeConnectDelegate = null;
            m_AfterDeleteDelegate = null;
            m_BeforeDeleteDelegate = null;
            m_AfterAddDelegate = null;
            m_BeforeAddDelegate = null;
        }
    }
}
