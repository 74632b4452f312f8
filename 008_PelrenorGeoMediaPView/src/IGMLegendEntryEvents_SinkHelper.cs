/*
 * Receives calls from the COM legend-entry event source through a connection point and forwards
 * each one to the matching .NET delegate held in its public fields. The event provider creates one
 * instance per added handler and fills exactly one delegate field plus the Advise cookie. It keeps
 * the instance in its list until that handler is removed.
 */
using System.Runtime.InteropServices;

namespace Pelrenor.GeoMedia.PView
{
    // helper class that implements the given source interface
    [ClassInterface(ClassInterfaceType.None)]
    public sealed class IGMLegendEntryEvents_SinkHelper : IGMLegendEntryEvents
    {
      /// <summary>
      /// Cookie returned by Advise. The provider passes it to Unadvise to end exactly this
      /// subscription.
      /// </summary>
      public int m_dwCookie;
      public IGMLegendEntryEvents_AfterChangeEventHandler m_AfterChangeDelegate;
      public IGMLegendEntryEvents_AfterMoveEventHandler m_AfterMoveDelegate;
      public IGMLegendEntryEvents_AfterRemoveEventHandler m_AfterRemoveDelegate;
      public IGMLegendEntryEvents_AfterAppendEventHandler m_AfterAppendDelegate;
      public IGMLegendEntryEvents_BeforeChangeEventHandler m_BeforeChangeDelegate;
      public IGMLegendEntryEvents_BeforeMoveEventHandler m_BeforeMoveDelegate;
      public IGMLegendEntryEvents_BeforeRemoveEventHandler m_BeforeRemoveDelegate;
      public IGMLegendEntryEvents_BeforeAppendEventHandler m_BeforeAppendDelegate;

      /// <summary>
      /// Each event method null-checks its own delegate because the source calls each event on all
      /// advised sinks, including sinks registered for other events.
      /// </summary>
      public void AfterChange(Pelrenor.GeoMedia.PView.LegendEntry NewLegendEntry, short eChange, bool Cancel)
      {
        if (null != m_AfterChangeDelegate) m_AfterChangeDelegate(NewLegendEntry,eChange,Cancel);
      }

      /// <summary>
      /// Arguments are passed through unchanged; Cancel arrives by value, so anything a handler
      /// does to it does not reach the source.
      /// </summary>
      public void AfterMove(Pelrenor.GeoMedia.PView.LegendEntry MovedLegendEntry, Pelrenor.GeoMedia.PView.LegendEntries NewLegendEntries, int NewPosition, bool Cancel)
      {
        if (null != m_AfterMoveDelegate) m_AfterMoveDelegate(MovedLegendEntry,NewLegendEntries,NewPosition,Cancel);
      }

      public void AfterRemove(Pelrenor.GeoMedia.PView.LegendEntry RemovedLegendEntry, Pelrenor.GeoMedia.PView.LegendEntries AffectedLegendEntries, int RemovedPosition, bool Cancel)
      {
        if (null != m_AfterRemoveDelegate) m_AfterRemoveDelegate(RemovedLegendEntry,AffectedLegendEntries,RemovedPosition,Cancel);
      }

      public void AfterAppend(Pelrenor.GeoMedia.PView.LegendEntry AppendedLegendEntry, bool Cancel)
      {
        if (null != m_AfterAppendDelegate) m_AfterAppendDelegate(AppendedLegendEntry,Cancel);
      }

      /// <summary>
      /// StopOperation is forwarded by ref, so a value the handler assigns is what the COM source
      /// sees after this method returns.
      /// </summary>
      public void BeforeChange(Pelrenor.GeoMedia.PView.LegendEntry OriginalLegendEntry, short eChange, ref bool StopOperation)
      {
        if (null != m_BeforeChangeDelegate) m_BeforeChangeDelegate(OriginalLegendEntry,eChange,ref StopOperation);
      }

      /// <summary>
      /// Uses the same by-ref forwarding as BeforeChange; the original collection and position are
      /// passed through as received.
      /// </summary>
      public void BeforeMove(Pelrenor.GeoMedia.PView.LegendEntry MovedLegendEntry, Pelrenor.GeoMedia.PView.LegendEntries OriginalLegendEntries, int OriginalPosition, ref bool StopOperation)
      {
        if (null != m_BeforeMoveDelegate) m_BeforeMoveDelegate(MovedLegendEntry,OriginalLegendEntries,OriginalPosition,ref StopOperation);
      }

      /// <summary>
      /// Only the entry and StopOperation are passed; no collection or position is supplied for
      /// this event.
      /// </summary>
      public void BeforeRemove(Pelrenor.GeoMedia.PView.LegendEntry RemovedLegendEntry, ref bool StopOperation)
      {
        if (null != m_BeforeRemoveDelegate) m_BeforeRemoveDelegate(RemovedLegendEntry,ref StopOperation);
      }

      /// <summary>
      /// The entry under construction, its target collection and its position are passed through
      /// untouched, alongside the by-ref StopOperation.
      /// </summary>
      public void BeforeAppend(Pelrenor.GeoMedia.PView.LegendEntry TargetUnderConstructionLegendEntry, Pelrenor.GeoMedia.PView.LegendEntries TargetLegendEntries, int Position, ref bool StopOperation)
      {
        if (null != m_BeforeAppendDelegate) m_BeforeAppendDelegate(TargetUnderConstructionLegendEntry,TargetLegendEntries,Position,ref StopOperation);
      }

      /// <summary>
      /// Internal, so only this assembly creates sinks. The explicit assignments match the field
      /// defaults.
      /// </summary>
      internal IGMLegendEntryEvents_SinkHelper()
      {
        m_dwCookie = 0;
        m_AfterChangeDelegate = null;
        m_AfterMoveDelegate = null;
        m_AfterRemoveDelegate = null;
        m_AfterAppendDelegate = null;
        m_BeforeChangeDelegate = null;
        m_BeforeMoveDelegate = null;
        m_BeforeRemoveDelegate = null;
        m_BeforeAppendDelegate = null;
      }
    }
}
