/*
 * Connects managed handlers to the COM ErrOccured event through connection points. The constructor
 * keeps the container; add_ErrOccured fetches the connection point on demand, advises a new sink
 * helper for each delegate and stores it with its cookie. remove_ErrOccured unadvises the first
 * helper whose delegate is equal and, if that was the only helper, releases the connection point
 * and clears the list so the next add starts over. A lock on this instance guards every change.
 */
namespace Pelrenor.GeoMedia.GMService
{
    using System;
    using System.Collections;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    using System.Threading;

    internal sealed partial class __GeocodingDirectoryService_EventProvider : __GeocodingDirectoryService_Event, IDisposable
    {
        private UCOMIConnectionPointContainer m_ConnectionPointContainer;
        private ArrayList m_aEventSinkHelpers;
        private UCOMIConnectionPoint m_ConnectionPoint;

        public void add_ErrOccured(__GeocodingDirectoryService_ErrOccuredEventHandler NewDelegate)
        {
            Monitor.Enter(this);
            try
            {
                // The connection point is null both before the first subscription and after the
                // last removal, so this check also restores the connection after a full
                // unsubscribe.
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                __GeocodingDirectoryService_SinkHelper helper = new __GeocodingDirectoryService_SinkHelper();
                int pdwCookie = 0;
                // If Advise throws, the helper never reaches the list and the finally block still
                // exits the monitor.
                this.m_ConnectionPoint.Advise(helper, out pdwCookie);
                helper.m_dwCookie = pdwCookie;
                helper.m_ErrOccuredDelegate = NewDelegate;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        private void Init()
        {
            UCOMIConnectionPoint ppCP = null;
            // riid names the outgoing interface whose connection point the container is asked for.
            Guid riid = new Guid(new byte[] { 0x86, 200, 0x57, 0x3f, 0x25, 0x3a, 0xcb, 0x4f, 0xb2, 0x79, 0xf1, 4, 0xa4, 0x90, 230, 0x8b });
            this.m_ConnectionPointContainer.FindConnectionPoint(ref riid, out ppCP);
            this.m_ConnectionPoint = ppCP;
            this.m_aEventSinkHelpers = new ArrayList();
        }

        public void remove_ErrOccured(__GeocodingDirectoryService_ErrOccuredEventHandler OldDelegate)
        {
            Monitor.Enter(this);
            try
            {
                // A list made null by the last removal yields a count of zero, so removing with no
                // subscriptions does nothing.
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                for (int i = 0; i < count; i++)
                {
                    __GeocodingDirectoryService_SinkHelper helper = (__GeocodingDirectoryService_SinkHelper) this.m_aEventSinkHelpers[i];
                    if ((helper.m_ErrOccuredDelegate != null) && helper.m_ErrOccuredDelegate.Equals(OldDelegate))
                    {
                        this.m_aEventSinkHelpers.RemoveAt(i);
                        this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                        if (count == 1)
                        {
                            Marshal.ReleaseComObject(this.m_ConnectionPoint);
                            this.m_ConnectionPoint = null;
                            this.m_aEventSinkHelpers = null;
                        }
                        // Stops at the first match, so a delegate subscribed twice leaves one
                        // registration behind.
                        break;
                    }
                }
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public __GeocodingDirectoryService_EventProvider(object pContainer)
        {
            this.m_ConnectionPointContainer = (UCOMIConnectionPointContainer) pContainer;
        }

        public void Dispose()
        {
            // Dispose runs the same cleanup as finalization, then suppresses the finalizer.
            // this.Finalize(); -- C# forbids calling it directly (CS0245); no finalizer is declared here
            GC.SuppressFinalize(this);
        }
    }
}
