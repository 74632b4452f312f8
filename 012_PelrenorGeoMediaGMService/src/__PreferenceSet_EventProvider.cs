/*
 * Maps the COM Change event onto managed delegates using a connection point. The container comes
 * in through the constructor, the connection point is looked up on the first add_Change, and each
 * added delegate gets its own advised sink helper kept with its cookie. remove_Change unadvises
 * the first helper with an equal delegate and, when it was the only one, releases the connection
 * point and nulls the list. All of this runs under a lock on the provider instance.
 */
namespace Pelrenor.GeoMedia.GMService
{
    using System;
    using System.Collections;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    using System.Threading;

    internal sealed partial class __PreferenceSet_EventProvider : __PreferenceSet_Event, IDisposable
    {
        private UCOMIConnectionPointContainer m_ConnectionPointContainer;
        private ArrayList m_aEventSinkHelpers;
        private UCOMIConnectionPoint m_ConnectionPoint;

        public void add_Change(__PreferenceSet_ChangeEventHandler NewDelegate)
        {
            Monitor.Enter(this);
            try
            {
                // Null here means nothing is subscribed yet, or the last handler was removed, so a
                // new connection point and list are obtained.
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                __PreferenceSet_SinkHelper helper = new __PreferenceSet_SinkHelper();
                int pdwCookie = 0;
                // The cookie returned by Advise is stored on the helper, because Unadvise needs it
                // to end this registration.
                this.m_ConnectionPoint.Advise(helper, out pdwCookie);
                helper.m_dwCookie = pdwCookie;
                helper.m_ChangeDelegate = NewDelegate;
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
            // riid selects the outgoing interface whose connection point is looked up.
            Guid riid = new Guid(new byte[] { 0x17, 0x93, 0x38, 0x74, 0x5f, 0xa2, 0xd1, 0x11, 0xb8, 170, 0, 0x60, 0x97, 0x38, 0x31, 0x7a });
            this.m_ConnectionPointContainer.FindConnectionPoint(ref riid, out ppCP);
            this.m_ConnectionPoint = ppCP;
            this.m_aEventSinkHelpers = new ArrayList();
        }

        public void remove_Change(__PreferenceSet_ChangeEventHandler OldDelegate)
        {
            Monitor.Enter(this);
            try
            {
                // A null list means no live subscriptions, so count becomes zero and the loop is
                // skipped.
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                for (int i = 0; i < count; i++)
                {
                    __PreferenceSet_SinkHelper helper = (__PreferenceSet_SinkHelper) this.m_aEventSinkHelpers[i];
                    if ((helper.m_ChangeDelegate != null) && helper.m_ChangeDelegate.Equals(OldDelegate))
                    {
                        this.m_aEventSinkHelpers.RemoveAt(i);
                        this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                        // count was taken before RemoveAt, so this is true only when the removed
                        // helper was the sole entry.
                        if (count == 1)
                        {
                            Marshal.ReleaseComObject(this.m_ConnectionPoint);
                            this.m_ConnectionPoint = null;
                            this.m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public __PreferenceSet_EventProvider(object pContainer)
        {
            this.m_ConnectionPointContainer = (UCOMIConnectionPointContainer) pContainer;
        }

        public void Dispose()
        {
            // Shares cleanup with the finalizer and prevents it from running a second time.
            // this.Finalize(); -- C# forbids calling it directly (CS0245); no finalizer is declared here
            GC.SuppressFinalize(this);
        }
    }
}
