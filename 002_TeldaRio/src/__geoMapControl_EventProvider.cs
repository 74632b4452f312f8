/*
 * Connects managed handlers to the map control's COM events through connection points. The
 * constructor only stores the object as an IConnectionPointContainer. The first add_ call runs
 * Init, which finds the connection point and creates the sink list. Each add_ creates a new
 * __geoMapControl_SinkHelper that holds that single delegate, advises it, and stores the returned
 * cookie on it. Each remove_ unadvises the first helper whose delegate of that kind equals the
 * handler. When the last helper goes, or on Dispose, both fields return to null, so the next add_
 * starts again from Init. Every entry point locks on the provider itself.
 */
namespace TeldaRio
{
    using System;
    using System.Collections;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    using System.Runtime.InteropServices.ComTypes;
    using System.Threading;

    internal sealed class __geoMapControl_EventProvider : __geoMapControl_Event, IDisposable
    {
        /// <summary>
        /// Set once by the constructor and kept for the provider's lifetime, so Init can run again
        /// after the connection point has been released.
        /// </summary>
        private IConnectionPointContainer m_ConnectionPointContainer;
        /// <summary>
        /// Holds one helper per add_ across all three event kinds; it is null before the first add_
        /// and again after the last removal or Dispose.
        /// </summary>
        private ArrayList m_aEventSinkHelpers;
        /// <summary>
        /// Null means not connected; each add_ checks this field to decide whether to call Init
        /// first.
        /// </summary>
        private IConnectionPoint m_ConnectionPoint;

        private void Init()
        {
            IConnectionPoint ppCP = null;

            // The interface ID is built from a fixed 16-byte array and passed by reference, as
            // FindConnectionPoint requires.
            Guid riid = new Guid(new byte[] { 0xc9, 0xda, 0x9b, 0xc6, 50, 5, 0x67, 0x4c, 0xa8, 0x4a, 0xdd, 0x7f, 160, 0xf7, 0x13, 0x4f });
            this.m_ConnectionPointContainer.FindConnectionPoint(ref riid, out ppCP);
            this.m_ConnectionPoint = (IConnectionPoint)ppCP;
            // The list is created together with the connection point, and remove_ and Dispose
            // clear the two together, so the list is non-null exactly while a connection point is
            // held.
            this.m_aEventSinkHelpers = new ArrayList();
        }

        public void add_BoxDrawn(__geoMapControl_BoxDrawnEventHandler nhandler)
        {
            // Locking on this makes add, remove and Dispose take turns on the shared connection
            // point and list.
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                __geoMapControl_SinkHelper obj = new __geoMapControl_SinkHelper();
                int pdwCookie = 0;
                // Advise hands the new helper to the COM object and returns a cookie, say 7; the
                // cookie is kept on the helper because Unadvise needs that same value later.
                this.m_ConnectionPoint.Advise(obj, out pdwCookie);
                obj.m_dwCookie = pdwCookie;
                // Only the BoxDrawn delegate is filled, so this helper also receives MapShow and
                // MapEmpty but does nothing with them.
                obj.m_BoxDrawnDelegate = nhandler;
                // Every add_ makes its own helper, so adding the same handler twice advises two
                // sinks, and the handler runs twice per event.
                this.m_aEventSinkHelpers.Add(obj);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public void remove_BoxDrawn(__geoMapControl_BoxDrawnEventHandler ohandler)
        {
            Monitor.Enter(this);
            try
            {
                // A null list means nothing has been added, or everything has been removed, and
                // then the call does nothing.
                if (this.m_aEventSinkHelpers != null)
                {
                    // count is read before any removal; the loop breaks right after its single
                    // RemoveAt, so index never walks past the shorter list.
                    int count = this.m_aEventSinkHelpers.Count;
                    int index = 0;
                    if (0 < count)
                    {
                        do
                        {
                            __geoMapControl_SinkHelper helper = (__geoMapControl_SinkHelper)this.m_aEventSinkHelpers[index];
                            // Delegate.Equals compares target and method, so an equal delegate
                            // built separately still matches; helpers for other event kinds have
                            // this field null and are skipped.
                            if ((helper.m_BoxDrawnDelegate != null) && helper.m_BoxDrawnDelegate.Equals(ohandler))
                            {
                                this.m_aEventSinkHelpers.RemoveAt(index);
                                this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                                // count is the size before RemoveAt and covers all event kinds, so
                                // count <= 1 means this helper was the only one. Example: one
                                // BoxDrawn handler gives count 1 and a match at index 0, so the
                                // list empties and the connection point is released. With count 3,
                                // the list drops to 2 and the connection point stays.
                                if (count <= 1)
                                {
                                    Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                    this.m_ConnectionPoint = null;
                                    // With both fields cleared, the next add_ of any kind runs
                                    // Init again.
                                    this.m_aEventSinkHelpers = null;
                                }
                                break;
                            }
                            index++;
                        }
                        while (index < count);
                    }
                }
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public void add_MapShow(__geoMapControl_MapShowEventHandler nhandler)
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                __geoMapControl_SinkHelper obj = new __geoMapControl_SinkHelper();
                int pdwCookie = 0;
                // Same steps as add_BoxDrawn; only the delegate field that gets filled differs.
                this.m_ConnectionPoint.Advise(obj, out pdwCookie);
                obj.m_dwCookie = pdwCookie;
                obj.m_MapShowDelegate = nhandler;
                this.m_aEventSinkHelpers.Add(obj);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public void remove_MapShow(__geoMapControl_MapShowEventHandler ohandler)
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_aEventSinkHelpers != null)
                {
                    int count = this.m_aEventSinkHelpers.Count;
                    int index = 0;
                    if (0 < count)
                    {
                        do
                        {
                            __geoMapControl_SinkHelper helper = (__geoMapControl_SinkHelper)this.m_aEventSinkHelpers[index];
                            // Matches on the MapShow field only, so a BoxDrawn or MapEmpty helper
                            // holding the same method is never removed here.
                            if ((helper.m_MapShowDelegate != null) && helper.m_MapShowDelegate.Equals(ohandler))
                            {
                                this.m_aEventSinkHelpers.RemoveAt(index);
                                this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                                if (count <= 1)
                                {
                                    Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                    this.m_ConnectionPoint = null;
                                    this.m_aEventSinkHelpers = null;
                                }
                                break;
                            }
                            index++;
                        }
                        while (index < count);
                    }
                }
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public void add_MapEmpty(__geoMapControl_MapEmptyEventHandler nhandler)
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                __geoMapControl_SinkHelper obj = new __geoMapControl_SinkHelper();
                int pdwCookie = 0;
                this.m_ConnectionPoint.Advise(obj, out pdwCookie);
                obj.m_dwCookie = pdwCookie;
                // Only the MapEmpty field is filled; the helper passes the other two events
                // through its null checks without effect.
                obj.m_MapEmptyDelegate = nhandler;
                this.m_aEventSinkHelpers.Add(obj);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public void remove_MapEmpty(__geoMapControl_MapEmptyEventHandler ohandler)
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_aEventSinkHelpers != null)
                {
                    int count = this.m_aEventSinkHelpers.Count;
                    int index = 0;
                    if (0 < count)
                    {
                        do
                        {
                            __geoMapControl_SinkHelper helper = (__geoMapControl_SinkHelper)this.m_aEventSinkHelpers[index];
                            // Matches on the MapEmpty field only; the count <= 1 release below
                            // still counts helpers of every kind.
                            if ((helper.m_MapEmptyDelegate != null) && helper.m_MapEmptyDelegate.Equals(ohandler))
                            {
                                this.m_aEventSinkHelpers.RemoveAt(index);
                                this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                                if (count <= 1)
                                {
                                    Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                    this.m_ConnectionPoint = null;
                                    this.m_aEventSinkHelpers = null;
                                }
                                break;
                            }
                            index++;
                        }
                        while (index < count);
                    }
                }
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// The cast throws InvalidCastException if o does not implement IConnectionPointContainer;
        /// no connection is made until the first add_.
        /// </summary>
        public __geoMapControl_EventProvider(object o)
        {
            this.m_ConnectionPointContainer = (IConnectionPointContainer)o;
        }

        /// <summary>
        /// Unadvises every sink, releases the connection point and suppresses finalization.
        /// </summary>
        public void Dispose()
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint != null)
                {
                    // The fields are copied to locals and cleared before unadvising, so from here
                    // on the provider looks unconnected, and a later add_ would start over with
                    // Init.
                    IConnectionPoint connectionPoint = this.m_ConnectionPoint;
                    ArrayList sinks = this.m_aEventSinkHelpers;
                    this.m_ConnectionPoint = null;
                    this.m_aEventSinkHelpers = null;
                    foreach (__geoMapControl_SinkHelper helper in sinks)
                    {
                        connectionPoint.Unadvise(helper.m_dwCookie);
                    }
                    Marshal.ReleaseComObject(connectionPoint);
                }
            }
            finally
            {
                Monitor.Exit(this);
            }
            // Runs outside the lock, and also when nothing was ever connected.
            GC.SuppressFinalize(this);
        }
    }
}
