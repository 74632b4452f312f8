/*
 * Implements add and remove for the single Change event of a COM style-definition source. It
 * advises one _StyleDefinitionEvents_SinkHelper per handler on a connection point that is fetched
 * lazily. Sinks are kept with their cookies in a list. Removal unadvises the first sink whose
 * delegate equals the handler and releases the connection point once that sink was the only one.
 * Both accessors lock on the instance.
 */
using System;
using System.Runtime.InteropServices;
using System.Collections;

namespace Pelrenor.GeoMedia.PView
{
    // event provider implements the .NET event/delegate model for a COM event source
    internal sealed partial class _StyleDefinitionEvents_EventProvider : _StyleDefinitionEvents_Event, IDisposable
    {
      public _StyleDefinitionEvents_EventProvider(object pContainer)
      {
        // Only casts the container; the connection point is fetched on the first add_Change.
        m_ConnectionPointContainer = (UCOMIConnectionPointContainer) pContainer;
      }
     
      /// <summary>
      /// Only GC.SuppressFinalize runs here; sinks stay advised until remove_Change unadvises them.
      /// </summary>
      public void Dispose()
      {
        // Runs the finalizer's cleanup now. SuppressFinalize then keeps the collector from running
        // it a second time.
        // Finalize(); -- C# forbids calling it directly (CS0245); no finalizer is declared here
        GC.SuppressFinalize(this);
      }

      public void add_Change(_StyleDefinitionEvents_ChangeEventHandler Handler)
      {
        System.Threading.Monitor.Enter(this);
        try
        {
          // A null connection point means no handler is currently advised, so Init fetches it and
          // starts an empty list.
          if (null == m_ConnectionPoint) Init();

          // create a new sink
          _StyleDefinitionEvents_SinkHelper EventSink = new _StyleDefinitionEvents_SinkHelper();
          int dwCookie;
          m_ConnectionPoint.Advise(EventSink, out dwCookie);
          EventSink.m_dwCookie = dwCookie;
          EventSink.m_ChangeDelegate = Handler;
          // Adding the same handler twice stores two sinks, and the handler then runs twice per
          // Change.
          m_aEventSinkHelpers.Add(EventSink);
        }
        finally
        {
          System.Threading.Monitor.Exit(this);
        }
      }

      public void remove_Change(_StyleDefinitionEvents_ChangeEventHandler Handler)
      {
        System.Threading.Monitor.Enter(this);
        try
        {
          // A null list gives Count 0, so removing before any add, or after the last removal,
          // skips the loop.
          int Count = (null == m_aEventSinkHelpers) ? 0 : m_aEventSinkHelpers.Count;
          for (int i = 0; i < Count; i++)
          {
            _StyleDefinitionEvents_SinkHelper EventSink = (_StyleDefinitionEvents_SinkHelper) m_aEventSinkHelpers[i];
            // Delegate Equals compares target and method; only the first matching sink is removed.
            if ((null != EventSink.m_ChangeDelegate) && (EventSink.m_ChangeDelegate.Equals(Handler)))
            {
              m_aEventSinkHelpers.RemoveAt(i);
              m_ConnectionPoint.Unadvise(EventSink.m_dwCookie);
              // Count is the size before RemoveAt, so 1 means the list is now empty. The
              // connection point is then released and the next add_Change runs Init again.
              if (Count == 1)
              {
                Marshal.ReleaseComObject(m_ConnectionPoint);
                m_ConnectionPoint = null;
                m_aEventSinkHelpers = null;
              }
              // Leaves the loop because the list has shrunk and the old Count no longer bounds it.
              break;
            }
          }
        }
        finally
        {
          System.Threading.Monitor.Exit(this);
        }
      }

      private System.Runtime.InteropServices.UCOMIConnectionPointContainer m_ConnectionPointContainer;
      private System.Collections.ArrayList m_aEventSinkHelpers;
      private System.Runtime.InteropServices.UCOMIConnectionPoint m_ConnectionPoint;

      private void Init()
      {
        System.Runtime.InteropServices.UCOMIConnectionPoint pConnectionPoint = null;
        // Interface id passed to FindConnectionPoint. It differs from the legend-entry provider's
        // id and selects this source's outgoing interface.
        Guid IID = new Guid(0x0971346E, 0x9D72, 0x11D5, 0x92, 0x83, 0x0, 0x0, 0xE2, 0x2B, 0x9E, 0xF0);
        m_ConnectionPointContainer.FindConnectionPoint(ref IID, out pConnectionPoint);
        m_ConnectionPoint = (UCOMIConnectionPoint) pConnectionPoint;
        // A new empty list is created only while m_ConnectionPoint is null, and by then no sinks
        // are stored.
        m_aEventSinkHelpers = new ArrayList();
      }
  }
}
