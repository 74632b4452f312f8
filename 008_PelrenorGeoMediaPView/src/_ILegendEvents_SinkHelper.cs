/*
 * Forwards ten legend-wide and legend-entry notifications from a COM connection point to .NET
 * delegates held in public fields, one field per event. Each event method invokes its delegate
 * only when that delegate is set, so a sink can carry any subset of handlers. m_dwCookie starts at
 * zero and is not read by this class. Before* methods pass StopOperation to their delegates as out
 * parameters, while After* methods pass Cancel by value.
 */
using System.Runtime.InteropServices;

namespace Pelrenor.GeoMedia.PView
{
    // helper class that implements the given source interface
    [ClassInterface(ClassInterfaceType.None)]
    public sealed class _ILegendEvents_SinkHelper : _ILegendEvents
    {
      /// <summary>
      /// Starts at zero; nothing in this class reads or changes it after construction.
      /// </summary>
      public int m_dwCookie;
      public _ILegendEvents_AfterLegendChangeEventHandler m_AfterLegendChangeDelegate;
      public _ILegendEvents_BeforeLegendChangeEventHandler m_BeforeLegendChangeDelegate;
      public _ILegendEvents_AfterLegendEntryChangeEventHandler m_AfterLegendEntryChangeDelegate;
      public _ILegendEvents_BeforeLegendEntryChangeEventHandler m_BeforeLegendEntryChangeDelegate;
      public _ILegendEvents_AfterLegendEntryRemoveEventHandler m_AfterLegendEntryRemoveDelegate;
      public _ILegendEvents_BeforeLegendEntryRemoveEventHandler m_BeforeLegendEntryRemoveDelegate;
      public _ILegendEvents_AfterLegendEntryMoveEventHandler m_AfterLegendEntryMoveDelegate;
      public _ILegendEvents_BeforeLegendEntryMoveEventHandler m_BeforeLegendEntryMoveDelegate;
      public _ILegendEvents_AfterLegendEntryAppendEventHandler m_AfterLegendEntryAppendDelegate;
      public _ILegendEvents_BeforeLegendEntryAppendEventHandler m_BeforeLegendEntryAppendDelegate;

      /// <summary>
      /// Cancel is received by value, so nothing the handler assigns to it travels back to the
      /// source.
      /// </summary>
      public void AfterLegendChange(short eChange, bool Cancel)
      {
        if (null != m_AfterLegendChangeDelegate) m_AfterLegendChangeDelegate(eChange,Cancel);
      }

      /// <summary>
      /// The incoming reference is handed on as an out argument, so the C# delegate must assign it
      /// before returning. That assigned value, not the one the source passed in, goes back to the
      /// source.
      /// </summary>
      public void BeforeLegendChange(short eChange, ref bool StopOperation)
      {
        if (null != m_BeforeLegendChangeDelegate) m_BeforeLegendChangeDelegate(eChange,out StopOperation);
      }

      /// <summary>
      /// Only the new entry and the change code are forwarded; the entry's previous state is what
      /// BeforeLegendEntryChange receives.
      /// </summary>
      public void AfterLegendEntryChange(LegendEntry NewLegendEntry, short eChange, bool Cancel)
      {
        if (null != m_AfterLegendEntryChangeDelegate) m_AfterLegendEntryChangeDelegate(NewLegendEntry,eChange,Cancel);
      }

      /// <summary>
      /// Uses the same out forwarding as BeforeLegendChange. Every Before* method in this class
      /// passes StopOperation this way.
      /// </summary>
      public void BeforeLegendEntryChange(LegendEntry OriginalLegendEntry, short eChange, ref bool StopOperation)
      {
        if (null != m_BeforeLegendEntryChangeDelegate) m_BeforeLegendEntryChangeDelegate(OriginalLegendEntry,eChange,out StopOperation);
      }

      /// <summary>
      /// The removed entry, the collection it left and its former position are forwarded as
      /// received.
      /// </summary>
      public void AfterLegendEntryRemove(LegendEntry RemovedLegendEntry, LegendEntries AffectedLegendEntries, int RemovedPosition, bool Cancel)
      {
        if (null != m_AfterLegendEntryRemoveDelegate) m_AfterLegendEntryRemoveDelegate(RemovedLegendEntry,AffectedLegendEntries,RemovedPosition,Cancel);
      }

      /// <summary>
      /// Only the entry and StopOperation are supplied; no collection or position is supplied for
      /// this event.
      /// </summary>
      public void BeforeLegendEntryRemove(LegendEntry RemovedLegendEntry, ref bool StopOperation)
      {
        if (null != m_BeforeLegendEntryRemoveDelegate) m_BeforeLegendEntryRemoveDelegate(RemovedLegendEntry,out StopOperation);
      }

      /// <summary>
      /// Forwards the moved entry with its new collection and position; BeforeLegendEntryMove
      /// supplies the original ones.
      /// </summary>
      public void AfterLegendEntryMove(LegendEntry MovedLegendEntry, LegendEntries NewLegendEntries, int NewPosition, bool Cancel)
      {
        if (null != m_AfterLegendEntryMoveDelegate) m_AfterLegendEntryMoveDelegate(MovedLegendEntry,NewLegendEntries,NewPosition,Cancel);
      }

      public void BeforeLegendEntryMove(LegendEntry MovedLegendEntry, LegendEntries OriginalLegendEntries, int OriginalPosition, ref bool StopOperation)
      {
        if (null != m_BeforeLegendEntryMoveDelegate) m_BeforeLegendEntryMoveDelegate(MovedLegendEntry,OriginalLegendEntries,OriginalPosition,out StopOperation);
      }

      /// <summary>
      /// Forwards only the appended entry and Cancel.
      /// </summary>
      public void AfterLegendEntryAppend(LegendEntry AppendedLegendEntry, bool Cancel)
      {
        if (null != m_AfterLegendEntryAppendDelegate) m_AfterLegendEntryAppendDelegate(AppendedLegendEntry,Cancel);
      }

      /// <summary>
      /// Forwards the entry being built, its target collection and its position, with StopOperation
      /// as an out argument.
      /// </summary>
      public void BeforeLegendEntryAppend(LegendEntry TargetUnderConstructionLegendEntry, LegendEntries TargetLegendEntries, int Position, ref bool StopOperation)
      {
        if (null != m_BeforeLegendEntryAppendDelegate) m_BeforeLegendEntryAppendDelegate(TargetUnderConstructionLegendEntry,TargetLegendEntries,Position,out StopOperation);
      }

      /// <summary>
      /// Internal, so only this assembly creates these sinks. Every field is reset to its default
      /// explicitly.
      /// </summary>
      internal _ILegendEvents_SinkHelper()
      {
        m_dwCookie = 0;
        m_AfterLegendChangeDelegate = null;
        m_BeforeLegendChangeDelegate = null;
        m_AfterLegendEntryChangeDelegate = null;
        m_BeforeLegendEntryChangeDelegate = null;
        m_AfterLegendEntryRemoveDelegate = null;
        m_BeforeLegendEntryRemoveDelegate = null;
        m_AfterLegendEntryMoveDelegate = null;
        m_BeforeLegendEntryMoveDelegate = null;
        m_AfterLegendEntryAppendDelegate = null;
        m_BeforeLegendEntryAppendDelegate = null;
      }
    }
}
