/*
 * Bridges the COM connection-point event model to managed delegates for the Panned event. The
 * constructor stores the source's connection-point container; add_Panned lazily obtains the
 * connection point, then advises a new sink helper per delegate and records it in a list.
 * remove_Panned unadvises the first helper holding an equal delegate and releases the connection
 * point when that helper was the only one. Both methods lock this instance around the shared
 * fields.
 */
namespace Pelrenor.GeoMedia.GMService
{
    using System;
    using System.Collections;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    using System.Threading;

    internal sealed partial class __AutoPanService_EventProvider : __AutoPanService_Event, IDisposable
    {
        private UCOMIConnectionPointContainer m_ConnectionPointContainer;
        private ArrayList m_aEventSinkHelpers;
        private UCOMIConnectionPoint m_ConnectionPoint;

        public void add_Panned(__AutoPanService_PannedEventHandler NewDelegate)
        {
            Monitor.Enter(this);
            try
            {
                // A null connection point means no subscription is live, either never started or
                // ended by the last removal, so Init fetches a fresh connection point and a new
                // list.
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                __AutoPanService_SinkHelper helper = new __AutoPanService_SinkHelper();
                int pdwCookie = 0;
                // Advise runs before the helper enters the list, so if it throws, the finally
                // block still releases the lock and no unregistered helper is left in the list.
                this.m_ConnectionPoint.Advise(helper, out pdwCookie);
                helper.m_dwCookie = pdwCookie;
                helper.m_PannedDelegate = NewDelegate;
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
            // riid identifies the outgoing interface whose connection point is requested from the
            // container.
            Guid riid = new Guid(new byte[] { 40, 0x93, 0x38, 0x74, 0x5f, 0xa2, 0xd1, 0x11, 0xb8, 170, 0, 0x60, 0x97, 0x38, 0x31, 0x7a });
            this.m_ConnectionPointContainer.FindConnectionPoint(ref riid, out ppCP);
            this.m_ConnectionPoint = ppCP;
            this.m_aEventSinkHelpers = new ArrayList();
        }

        public void remove_Panned(__AutoPanService_PannedEventHandler OldDelegate)
        {
            Monitor.Enter(this);
            try
            {
                // Before any subscription, or after the last one is removed, the list is null and
                // removal returns without doing anything.
                if (this.m_aEventSinkHelpers == null)
                {
                    return;
                }
                // count is read before RemoveAt, so count == 1 below means the list held only this
                // helper on entry.
                int count = this.m_aEventSinkHelpers.Count;
                for (int i = 0; i < count; i++)
                {
                    __AutoPanService_SinkHelper helper = (__AutoPanService_SinkHelper) this.m_aEventSinkHelpers[i];
                    if ((helper.m_PannedDelegate != null) && helper.m_PannedDelegate.Equals(OldDelegate))
                    {
                        this.m_aEventSinkHelpers.RemoveAt(i);
                        this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                        if (count == 1)
                        {
                            Marshal.ReleaseComObject(this.m_ConnectionPoint);
                            this.m_ConnectionPoint = null;
                            this.m_aEventSinkHelpers = null;
                        }
                        // Only the first matching helper is removed; a delegate added twice needs
                        // two removals.
                        break;
                    }
                }
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public __AutoPanService_EventProvider(object pContainer)
        {
            this.m_ConnectionPointContainer = (UCOMIConnectionPointContainer) pContainer;
        }

        public void Dispose()
        {
            // Dispose and the finalizer share the same cleanup path.
            // this.Finalize(); -- C# forbids calling it directly (CS0245); no finalizer is declared here
            GC.SuppressFinalize(this);
        }
    }
}
