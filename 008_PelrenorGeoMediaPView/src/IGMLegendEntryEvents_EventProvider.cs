/*
 * Adapts a COM connection point to .NET add/remove event accessors for eight legend-entry
 * notifications. Each add lazily looks up the connection point through the container given to the
 * constructor, creates a fresh IGMLegendEntryEvents_SinkHelper carrying only that one handler,
 * advises it, and stores it with its cookie in a shared list. Each remove finds the first sink
 * whose matching delegate field equals the handler and unadvises it by cookie. When that sink was
 * the last of any kind, remove releases the connection point, so the next add starts over. All
 * accessors serialize on a lock taken on the instance itself.
 */
using System;
using System.Runtime.InteropServices;
using System.Collections;

namespace Pelrenor.GeoMedia.PView
{
    // event provider implements the .NET event/delegate model for a COM event source
    internal sealed partial class IGMLegendEntryEvents_EventProvider : IGMLegendEntryEvents_Event, IDisposable
    {
      /// <summary>
      /// Only casts the container; the connection point is not contacted until the first handler is
      /// added. A COM object that does not expose the connection-point container interface fails
      /// this cast with an InvalidCastException.
      /// </summary>
      public IGMLegendEntryEvents_EventProvider(object pContainer)
      {
        m_ConnectionPointContainer = (UCOMIConnectionPointContainer) pContainer;
      }
     
      /// <summary>
      /// Only GC.SuppressFinalize runs here. Advised sinks and the connection point are torn down
      /// solely by the remove accessors, the last of which releases the connection point.
      /// </summary>
      public void Dispose()
      {
        // Runs the finalizer's cleanup now. SuppressFinalize keeps the collector from repeating
        // it.
        // Finalize(); -- C# forbids calling it directly (CS0245); no finalizer is declared here
        GC.SuppressFinalize(this);
      }

      public void add_AfterChange(IGMLegendEntryEvents_AfterChangeEventHandler Handler)
      {
        // Every accessor in this class takes this same lock, so Init, the sink list and the
        // connection point are never changed by two accessors at once. The finally releases the
        // lock even when Init, Advise or Unadvise throws.
        System.Threading.Monitor.Enter(this);
        try
        {
          // A null connection point means either that no handler was ever added or that the last
          // one was removed. Init then fetches the connection point again and starts a new empty
          // list.
          if (null == m_ConnectionPoint) Init();

          // create a new sink
          IGMLegendEntryEvents_SinkHelper EventSink = new IGMLegendEntryEvents_SinkHelper();
          int dwCookie;
          // Advise hands the sink to the COM source, which calls its methods when events fire, and
          // returns the cookie that identifies this one subscription for Unadvise. If Advise
          // throws, the sink is never stored in the list.
          m_ConnectionPoint.Advise(EventSink, out dwCookie);
          EventSink.m_dwCookie = dwCookie;
          // Only this delegate field is set, so this sink forwards AfterChange alone; its seven
          // other event methods find null delegates and do nothing.
          EventSink.m_AfterChangeDelegate = Handler;
          // Adding the same handler twice creates two sinks with two cookies, so the handler then
          // runs twice per event.
          m_aEventSinkHelpers.Add(EventSink);
        }
        finally
        {
          System.Threading.Monitor.Exit(this);
        }
      }

      public void remove_AfterChange(IGMLegendEntryEvents_AfterChangeEventHandler Handler)
      {
        System.Threading.Monitor.Enter(this);
        try
        {
          // Removing before any add, or after the last sink was removed, finds a null list and
          // returns without doing anything.
          if (null == m_aEventSinkHelpers) return;
          // Count is read before RemoveAt, so Count == 1 below means the list held only the sink
          // now being removed.
          int Count = m_aEventSinkHelpers.Count;
          for (int i = 0; i < Count; i++)
          {
            IGMLegendEntryEvents_SinkHelper EventSink = (IGMLegendEntryEvents_SinkHelper) m_aEventSinkHelpers[i];
            // Delegate Equals compares target and method, so a separate delegate instance wrapping
            // the same method on the same object still matches. A handler that matches no sink is
            // silently ignored.
            if ((null != EventSink.m_AfterChangeDelegate) && (EventSink.m_AfterChangeDelegate.Equals(Handler)))
            {
              // Only the first match is removed, so a handler added twice must be removed twice.
              m_aEventSinkHelpers.RemoveAt(i);
              m_ConnectionPoint.Unadvise(EventSink.m_dwCookie);
              // Sinks for all eight events share one connection point, so it is released only when
              // no sink of any kind remains. Example: with three sinks, Count is 3 here and the
              // connection point is kept. With one sink, it is released and both fields are
              // nulled, so the next add calls Init again.
              if (Count == 1)
              {
                Marshal.ReleaseComObject(m_ConnectionPoint);
                m_ConnectionPoint = null;
                m_aEventSinkHelpers = null;
              }
              // The break is needed because the list has just shrunk by one; continuing the loop
              // up to the old Count would index past its end.
              break;
            }
          }
        }
        finally
        {
          System.Threading.Monitor.Exit(this);
        }
      }

      /// <summary>
      /// Same advise-and-store sequence as add_AfterChange, but the handler goes into
      /// m_AfterMoveDelegate.
      /// </summary>
      public void add_AfterMove(IGMLegendEntryEvents_AfterMoveEventHandler Handler)
      {
        System.Threading.Monitor.Enter(this);
        try
        {
          if (null == m_ConnectionPoint) Init();

          // create a new sink
          IGMLegendEntryEvents_SinkHelper EventSink = new IGMLegendEntryEvents_SinkHelper();
          int dwCookie;
          m_ConnectionPoint.Advise(EventSink, out dwCookie);
          EventSink.m_dwCookie = dwCookie;
          EventSink.m_AfterMoveDelegate = Handler;
          m_aEventSinkHelpers.Add(EventSink);
        }
        finally
        {
          System.Threading.Monitor.Exit(this);
        }
      }

      /// <summary>
      /// Matches only sinks whose m_AfterMoveDelegate is set, so an equal handler registered for
      /// another event is never removed here.
      /// </summary>
      public void remove_AfterMove(IGMLegendEntryEvents_AfterMoveEventHandler Handler)
      {
        System.Threading.Monitor.Enter(this);
        try
        {
          if (null == m_aEventSinkHelpers) return;
          int Count = m_aEventSinkHelpers.Count;
          for (int i = 0; i < Count; i++)
          {
            IGMLegendEntryEvents_SinkHelper EventSink = (IGMLegendEntryEvents_SinkHelper) m_aEventSinkHelpers[i];
            if ((null != EventSink.m_AfterMoveDelegate) && (EventSink.m_AfterMoveDelegate.Equals(Handler)))
            {
              m_aEventSinkHelpers.RemoveAt(i);
              m_ConnectionPoint.Unadvise(EventSink.m_dwCookie);
              if (Count == 1)
              {
                Marshal.ReleaseComObject(m_ConnectionPoint);
                m_ConnectionPoint = null;
                m_aEventSinkHelpers = null;
              }
              break;
            }
          }
        }
        finally
        {
          System.Threading.Monitor.Exit(this);
        }
      }

      /// <summary>
      /// Same sequence as add_AfterChange; the handler is stored in m_AfterRemoveDelegate.
      /// </summary>
      public void add_AfterRemove(IGMLegendEntryEvents_AfterRemoveEventHandler Handler)
      {
        System.Threading.Monitor.Enter(this);
        try
        {
          if (null == m_ConnectionPoint) Init();

          // create a new sink
          IGMLegendEntryEvents_SinkHelper EventSink = new IGMLegendEntryEvents_SinkHelper();
          int dwCookie;
          m_ConnectionPoint.Advise(EventSink, out dwCookie);
          EventSink.m_dwCookie = dwCookie;
          EventSink.m_AfterRemoveDelegate = Handler;
          m_aEventSinkHelpers.Add(EventSink);
        }
        finally
        {
          System.Threading.Monitor.Exit(this);
        }
      }

      /// <summary>
      /// Mirrors remove_AfterChange, including the release of the shared connection point when the
      /// last sink of any event goes.
      /// </summary>
      public void remove_AfterRemove(IGMLegendEntryEvents_AfterRemoveEventHandler Handler)
      {
        System.Threading.Monitor.Enter(this);
        try
        {
          if (null == m_aEventSinkHelpers) return;
          int Count = m_aEventSinkHelpers.Count;
          for (int i = 0; i < Count; i++)
          {
            IGMLegendEntryEvents_SinkHelper EventSink = (IGMLegendEntryEvents_SinkHelper) m_aEventSinkHelpers[i];
            if ((null != EventSink.m_AfterRemoveDelegate) && (EventSink.m_AfterRemoveDelegate.Equals(Handler)))
            {
              m_aEventSinkHelpers.RemoveAt(i);
              m_ConnectionPoint.Unadvise(EventSink.m_dwCookie);
              if (Count == 1)
              {
                Marshal.ReleaseComObject(m_ConnectionPoint);
                m_ConnectionPoint = null;
                m_aEventSinkHelpers = null;
              }
              break;
            }
          }
        }
        finally
        {
          System.Threading.Monitor.Exit(this);
        }
      }

      /// <summary>
      /// Same sequence as add_AfterChange; the handler is stored in m_AfterAppendDelegate.
      /// </summary>
      public void add_AfterAppend(IGMLegendEntryEvents_AfterAppendEventHandler Handler)
      {
        System.Threading.Monitor.Enter(this);
        try
        {
          if (null == m_ConnectionPoint) Init();

          // create a new sink
          IGMLegendEntryEvents_SinkHelper EventSink = new IGMLegendEntryEvents_SinkHelper();
          int dwCookie;
          m_ConnectionPoint.Advise(EventSink, out dwCookie);
          EventSink.m_dwCookie = dwCookie;
          EventSink.m_AfterAppendDelegate = Handler;
          m_aEventSinkHelpers.Add(EventSink);
        }
        finally
        {
          System.Threading.Monitor.Exit(this);
        }
      }

      /// <summary>
      /// Mirrors remove_AfterChange, but matches on m_AfterAppendDelegate.
      /// </summary>
      public void remove_AfterAppend(IGMLegendEntryEvents_AfterAppendEventHandler Handler)
      {
        System.Threading.Monitor.Enter(this);
        try
        {
          if (null == m_aEventSinkHelpers) return;
          int Count = m_aEventSinkHelpers.Count;
          for (int i = 0; i < Count; i++)
          {
            IGMLegendEntryEvents_SinkHelper EventSink = (IGMLegendEntryEvents_SinkHelper) m_aEventSinkHelpers[i];
            if ((null != EventSink.m_AfterAppendDelegate) && (EventSink.m_AfterAppendDelegate.Equals(Handler)))
            {
              m_aEventSinkHelpers.RemoveAt(i);
              m_ConnectionPoint.Unadvise(EventSink.m_dwCookie);
              if (Count == 1)
              {
                Marshal.ReleaseComObject(m_ConnectionPoint);
                m_ConnectionPoint = null;
                m_aEventSinkHelpers = null;
              }
              break;
            }
          }
        }
        finally
        {
          System.Threading.Monitor.Exit(this);
        }
      }

      /// <summary>
      /// Same sequence as add_AfterChange. The handler goes into m_BeforeChangeDelegate, whose sink
      /// passes StopOperation back by reference.
      /// </summary>
      public void add_BeforeChange(IGMLegendEntryEvents_BeforeChangeEventHandler Handler)
      {
        System.Threading.Monitor.Enter(this);
        try
        {
          if (null == m_ConnectionPoint) Init();

          // create a new sink
          IGMLegendEntryEvents_SinkHelper EventSink = new IGMLegendEntryEvents_SinkHelper();
          int dwCookie;
          m_ConnectionPoint.Advise(EventSink, out dwCookie);
          EventSink.m_dwCookie = dwCookie;
          EventSink.m_BeforeChangeDelegate = Handler;
          m_aEventSinkHelpers.Add(EventSink);
        }
        finally
        {
          System.Threading.Monitor.Exit(this);
        }
      }

      /// <summary>
      /// Mirrors remove_AfterChange, but matches on m_BeforeChangeDelegate.
      /// </summary>
      public void remove_BeforeChange(IGMLegendEntryEvents_BeforeChangeEventHandler Handler)
      {
        System.Threading.Monitor.Enter(this);
        try
        {
          if (null == m_aEventSinkHelpers) return;
          int Count = m_aEventSinkHelpers.Count;
          for (int i = 0; i < Count; i++)
          {
            IGMLegendEntryEvents_SinkHelper EventSink = (IGMLegendEntryEvents_SinkHelper) m_aEventSinkHelpers[i];
            if ((null != EventSink.m_BeforeChangeDelegate) && (EventSink.m_BeforeChangeDelegate.Equals(Handler)))
            {
              m_aEventSinkHelpers.RemoveAt(i);
              m_ConnectionPoint.Unadvise(EventSink.m_dwCookie);
              if (Count == 1)
              {
                Marshal.ReleaseComObject(m_ConnectionPoint);
                m_ConnectionPoint = null;
                m_aEventSinkHelpers = null;
              }
              break;
            }
          }
        }
        finally
        {
          System.Threading.Monitor.Exit(this);
        }
      }

      /// <summary>
      /// Same sequence as add_AfterChange; the handler is stored in m_BeforeMoveDelegate.
      /// </summary>
      public void add_BeforeMove(IGMLegendEntryEvents_BeforeMoveEventHandler Handler)
      {
        System.Threading.Monitor.Enter(this);
        try
        {
          if (null == m_ConnectionPoint) Init();

          // create a new sink
          IGMLegendEntryEvents_SinkHelper EventSink = new IGMLegendEntryEvents_SinkHelper();
          int dwCookie;
          m_ConnectionPoint.Advise(EventSink, out dwCookie);
          EventSink.m_dwCookie = dwCookie;
          EventSink.m_BeforeMoveDelegate = Handler;
          m_aEventSinkHelpers.Add(EventSink);
        }
        finally
        {
          System.Threading.Monitor.Exit(this);
        }
      }

      /// <summary>
      /// Mirrors remove_AfterChange, but matches on m_BeforeMoveDelegate.
      /// </summary>
      public void remove_BeforeMove(IGMLegendEntryEvents_BeforeMoveEventHandler Handler)
      {
        System.Threading.Monitor.Enter(this);
        try
        {
          if (null == m_aEventSinkHelpers) return;
          int Count = m_aEventSinkHelpers.Count;
          for (int i = 0; i < Count; i++)
          {
            IGMLegendEntryEvents_SinkHelper EventSink = (IGMLegendEntryEvents_SinkHelper) m_aEventSinkHelpers[i];
            if ((null != EventSink.m_BeforeMoveDelegate) && (EventSink.m_BeforeMoveDelegate.Equals(Handler)))
            {
              m_aEventSinkHelpers.RemoveAt(i);
              m_ConnectionPoint.Unadvise(EventSink.m_dwCookie);
              if (Count == 1)
              {
                Marshal.ReleaseComObject(m_ConnectionPoint);
                m_ConnectionPoint = null;
                m_aEventSinkHelpers = null;
              }
              break;
            }
          }
        }
        finally
        {
          System.Threading.Monitor.Exit(this);
        }
      }

      /// <summary>
      /// Same sequence as add_AfterChange; the handler is stored in m_BeforeRemoveDelegate.
      /// </summary>
      public void add_BeforeRemove(IGMLegendEntryEvents_BeforeRemoveEventHandler Handler)
      {
        System.Threading.Monitor.Enter(this);
        try
        {
          if (null == m_ConnectionPoint) Init();

          // create a new sink
          IGMLegendEntryEvents_SinkHelper EventSink = new IGMLegendEntryEvents_SinkHelper();
          int dwCookie;
          m_ConnectionPoint.Advise(EventSink, out dwCookie);
          EventSink.m_dwCookie = dwCookie;
          EventSink.m_BeforeRemoveDelegate = Handler;
          m_aEventSinkHelpers.Add(EventSink);
        }
        finally
        {
          System.Threading.Monitor.Exit(this);
        }
      }

      /// <summary>
      /// Mirrors remove_AfterChange, but matches on m_BeforeRemoveDelegate.
      /// </summary>
      public void remove_BeforeRemove(IGMLegendEntryEvents_BeforeRemoveEventHandler Handler)
      {
        System.Threading.Monitor.Enter(this);
        try
        {
          if (null == m_aEventSinkHelpers) return;
          int Count = m_aEventSinkHelpers.Count;
          for (int i = 0; i < Count; i++)
          {
            IGMLegendEntryEvents_SinkHelper EventSink = (IGMLegendEntryEvents_SinkHelper) m_aEventSinkHelpers[i];
            if ((null != EventSink.m_BeforeRemoveDelegate) && (EventSink.m_BeforeRemoveDelegate.Equals(Handler)))
            {
              m_aEventSinkHelpers.RemoveAt(i);
              m_ConnectionPoint.Unadvise(EventSink.m_dwCookie);
              if (Count == 1)
              {
                Marshal.ReleaseComObject(m_ConnectionPoint);
                m_ConnectionPoint = null;
                m_aEventSinkHelpers = null;
              }
              break;
            }
          }
        }
        finally
        {
          System.Threading.Monitor.Exit(this);
        }
      }

      /// <summary>
      /// Same sequence as add_AfterChange; the handler is stored in m_BeforeAppendDelegate.
      /// </summary>
      public void add_BeforeAppend(IGMLegendEntryEvents_BeforeAppendEventHandler Handler)
      {
        System.Threading.Monitor.Enter(this);
        try
        {
          if (null == m_ConnectionPoint) Init();

          // create a new sink
          IGMLegendEntryEvents_SinkHelper EventSink = new IGMLegendEntryEvents_SinkHelper();
          int dwCookie;
          m_ConnectionPoint.Advise(EventSink, out dwCookie);
          EventSink.m_dwCookie = dwCookie;
          EventSink.m_BeforeAppendDelegate = Handler;
          m_aEventSinkHelpers.Add(EventSink);
        }
        finally
        {
          System.Threading.Monitor.Exit(this);
        }
      }

      /// <summary>
      /// Mirrors remove_AfterChange, but matches on m_BeforeAppendDelegate. It is the last of the
      /// eight remove accessors that share the list and the connection point.
      /// </summary>
      public void remove_BeforeAppend(IGMLegendEntryEvents_BeforeAppendEventHandler Handler)
      {
        System.Threading.Monitor.Enter(this);
        try
        {
          if (null == m_aEventSinkHelpers) return;
          int Count = m_aEventSinkHelpers.Count;
          for (int i = 0; i < Count; i++)
          {
            IGMLegendEntryEvents_SinkHelper EventSink = (IGMLegendEntryEvents_SinkHelper) m_aEventSinkHelpers[i];
            if ((null != EventSink.m_BeforeAppendDelegate) && (EventSink.m_BeforeAppendDelegate.Equals(Handler)))
            {
              m_aEventSinkHelpers.RemoveAt(i);
              m_ConnectionPoint.Unadvise(EventSink.m_dwCookie);
              if (Count == 1)
              {
                Marshal.ReleaseComObject(m_ConnectionPoint);
                m_ConnectionPoint = null;
                m_aEventSinkHelpers = null;
              }
              break;
            }
          }
        }
        finally
        {
          System.Threading.Monitor.Exit(this);
        }
      }

      /// <summary>
      /// Set once by the constructor and kept for the provider's lifetime. Init queries it each
      /// time the connection point has to be fetched again.
      /// </summary>
      private System.Runtime.InteropServices.UCOMIConnectionPointContainer m_ConnectionPointContainer;
      /// <summary>
      /// Holds one sink per added handler, in the order they were added. It is null, together with
      /// m_ConnectionPoint, until Init runs and again after the last removal.
      /// </summary>
      private System.Collections.ArrayList m_aEventSinkHelpers;
      /// <summary>
      /// Shared by every sink of every event. It is released with Marshal.ReleaseComObject once the
      /// last sink is removed.
      /// </summary>
      private System.Runtime.InteropServices.UCOMIConnectionPoint m_ConnectionPoint;

      /// <summary>
      /// Called only under the lock and only when m_ConnectionPoint is null. It replaces the list
      /// with a new empty one, which would drop stored sinks; the callers' null check keeps this
      /// from happening while any sinks exist.
      /// </summary>
      private void Init()
      {
        System.Runtime.InteropServices.UCOMIConnectionPoint pConnectionPoint = null;
        // Interface id of the outgoing event interface that the container is asked for. It must
        // match the source interface this COM object fires.
        Guid IID = new Guid(0x0AFFE16B, 0x3209, 0x4D7E, 0x85, 0x8C, 0x89, 0x0, 0x35, 0x9A, 0xF5, 0xFB);
        // If the container has no connection point for this id, the call throws and
        // m_ConnectionPoint stays null. The add that triggered it then fails before any sink is
        // stored.
        m_ConnectionPointContainer.FindConnectionPoint(ref IID, out pConnectionPoint);
        m_ConnectionPoint = (UCOMIConnectionPoint) pConnectionPoint;
        // The list is created only after the connection point is obtained, so a failed lookup
        // leaves both fields null.
        m_aEventSinkHelpers = new ArrayList();
      }
  }
}
