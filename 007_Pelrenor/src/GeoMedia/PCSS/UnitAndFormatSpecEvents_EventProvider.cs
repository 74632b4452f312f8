/*
 * Connects .NET handlers to the Change event of a COM object through COM connection points. The
 * constructor keeps the object as a connection point container. The first add_Change calls Init to
 * find the connection point and create the sink list, and each add advises a new sink helper that
 * forwards to one delegate. remove_Change unadvises the first sink holding an equal delegate; when
 * the last sink goes, it releases the connection point and clears both fields, so a later add
 * starts over with Init. Both accessors lock on this instance, so adds and removes never
 * interleave.
 */
#pragma warning disable 1591

namespace Pelrenor.GeoMedia.PCSS
{
    internal sealed partial class UnitAndFormatSpecEvents_EventProvider
    : global::System.IDisposable, global::Pelrenor.GeoMedia.PCSS.UnitAndFormatSpecEvents_Event
    {
        private global::System.Runtime.InteropServices.UCOMIConnectionPointContainer m_ConnectionPointContainer;

        private global::System.Collections.ArrayList m_aEventSinkHelpers;

        private global::System.Runtime.InteropServices.UCOMIConnectionPoint m_ConnectionPoint;

        private void Init()
        {
            global::System.Runtime.InteropServices.UCOMIConnectionPoint tmp = null;
            // These 16 bytes form the interface ID handed to FindConnectionPoint, and the sinks
            // passed to Advise must support that interface.
            global::System.Guid g = new global::System.Guid(new byte[] { 0x5E, 0x88, 0x66, 0xB6, 0xDD, 5, 0x3A, 0x43, 0xAB, 0x83, 0x35, 0xF2, 0x7C, 0xE5, 0x35, 0x90 });
            m_ConnectionPointContainer.FindConnectionPoint(ref g, out tmp);
            m_ConnectionPoint = (global::System.Runtime.InteropServices.UCOMIConnectionPoint)tmp;
            m_aEventSinkHelpers = new global::System.Collections.ArrayList();
        }

        public void add_Change(UnitAndFormatSpecEvents_ChangeEventHandler A_1)
        {
            global::System.Threading.Monitor.Enter(this);
            try
            {
                // Null on the first add and after the last handler was removed, so Init runs again
                // and finds the connection point anew.
                if (m_ConnectionPoint == null)
                {
                    Init();
                }

                global::Pelrenor.GeoMedia.PCSS.UnitAndFormatSpecEvents_SinkHelper sinkHelper = new global::Pelrenor.GeoMedia.PCSS.UnitAndFormatSpecEvents_SinkHelper();
                int cookie = 0;
                // Each add makes its own Advise call, so adding the same handler twice gives two
                // sinks and two calls per event; the cookie is kept for Unadvise.
                m_ConnectionPoint.Advise(sinkHelper, out cookie);
                sinkHelper.m_dwCookie = cookie;
                sinkHelper.m_ChangeDelegate = A_1;
                m_aEventSinkHelpers.Add(sinkHelper);
            }
            finally
            {
                global::System.Threading.Monitor.Exit(this);
            }
        }

        public void remove_Change(UnitAndFormatSpecEvents_ChangeEventHandler A_1)
        {
            global::System.Threading.Monitor.Enter(this);
            try
            {
                if (m_aEventSinkHelpers == null)
                {
                    return;
                }
                int count = m_aEventSinkHelpers.Count;
                for (int i = 0; i < count; i++)
                {
                    global::Pelrenor.GeoMedia.PCSS.UnitAndFormatSpecEvents_SinkHelper eventSinkHelper = (global::Pelrenor.GeoMedia.PCSS.UnitAndFormatSpecEvents_SinkHelper)m_aEventSinkHelpers[i];
                    // Only the first sink whose delegate equals A_1 is removed, because the loop
                    // breaks right after it; a handler added twice needs two removes.
                    if ((eventSinkHelper.m_ChangeDelegate != null) && eventSinkHelper.m_ChangeDelegate.Equals(A_1))
                    {
                        m_aEventSinkHelpers.RemoveAt(i);
                        m_ConnectionPoint.Unadvise(eventSinkHelper.m_dwCookie);
                        // count was read before RemoveAt, so a value of 1 means the list is now
                        // empty; the break below also keeps the stale count from being used for
                        // further indexes.
                        if (count <= 1)
                        {
                            global::System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            }
            finally
            {
                global::System.Threading.Monitor.Exit(this);
            }
        }

        public UnitAndFormatSpecEvents_EventProvider(object A_1)
        {
            // The cast runs here, so an object that is not a connection point container fails at
            // construction rather than at the first add.
            m_ConnectionPointContainer = (global::System.Runtime.InteropServices.UCOMIConnectionPointContainer)A_1;
        }

        /// <summary>
        /// Only suppresses finalization; it neither unadvises sinks nor releases the connection
        /// point.
        /// </summary>
        public void Dispose()
        {
            // Finalize(); -- C# forbids calling it directly (CS0245); no finalizer is declared here
            global::System.GC.SuppressFinalize(this);
        }
    }
}
