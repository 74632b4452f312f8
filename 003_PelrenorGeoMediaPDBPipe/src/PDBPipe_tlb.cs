using System;
using System.Collections;
using System.Reflection;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
using System.Threading;

namespace Pelrenor.GeoMedia.PDBPipe
{
	/// <summary>
	/// The members take the implicit values 0, 1 and 2, and the component receives that integer.
	/// Reordering or inserting members changes what each name sends.
	/// </summary>
	[Guid("0971339C-9D72-11D5-9283-0000E22B9EF0")]
	[TypeLibType(TypeLibTypeFlags.FHidden)]
	public enum CacheFileModeConstants
	{
		gmicpAlwaysRegenerate,
		gmicpRegenerateOnSchemaChange,
		gmicpUseExisting
	}

	/// <summary>
	/// Late-bound callers that name no member reach FieldProviderCallback, the default member named
	/// below.
	/// </summary>
	[Guid("96E481B3-BD98-11D0-8CA0-080036ADCA02")]
	[TypeLibType(TypeLibTypeFlags.FCanCreate | TypeLibTypeFlags.FHidden)]
	[ClassInterface(ClassInterfaceType.None)]
	[ComImport]
	[DefaultMember("FieldProviderCallback")]
	public class AddFieldsPipeClass : DGMAddFieldsPipe, AddFieldsPipe
	{
		/// <summary>
		/// The DispId values here and on the other classes must match the type library's, because
		/// late-bound calls are dispatched by number.
		/// </summary>
		[DispId(7)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void AddReadOnlyField([MarshalAs(UnmanagedType.Interface)] out GField NewField, [In][Optional][MarshalAs(UnmanagedType.Struct)] object Collating, [In][Optional][MarshalAs(UnmanagedType.Struct)] object SourceDatabase, [In][Optional][MarshalAs(UnmanagedType.Struct)] object SourceTable, [In][Optional][MarshalAs(UnmanagedType.Struct)] object SourceField);

		[DispId(8)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void AddReadWriteField([MarshalAs(UnmanagedType.Interface)] out GField NewField, [In][Optional][MarshalAs(UnmanagedType.Struct)] object Collating, [In][Optional][MarshalAs(UnmanagedType.Struct)] object SourceDatabase, [In][Optional][MarshalAs(UnmanagedType.Struct)] object SourceTable, [In][Optional][MarshalAs(UnmanagedType.Struct)] object SourceField);

		[DispId(9)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void CriteriaChanged();

		[DispId(13)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void AddDelegateField([MarshalAs(UnmanagedType.Interface)] out GField ppNewField, [In][MarshalAs(UnmanagedType.Interface)] GField pInputField, [In] bool vbMaintainAttributes);

		[DispId(14)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void SetFieldExtension([In][MarshalAs(UnmanagedType.Interface)] GField pAddedField, [In][MarshalAs(UnmanagedType.BStr)] string bstrName, [In][MarshalAs(UnmanagedType.IDispatch)] object pExtension);
	}

	[Guid("5161EB31-D756-11D4-939F-0060973D48EE")]
	[TypeLibType(TypeLibTypeFlags.FCanCreate | TypeLibTypeFlags.FHidden)]
	[ClassInterface(ClassInterfaceType.None)]
	[ComImport]
	public class AttributeFilterServiceClass : IAttributeFilterService, AttributeFilterService
	{
		[DispId(1610743809)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern bool OnSave([In][MarshalAs(UnmanagedType.Interface)] ExtendedPropertySet pIExtendedPropertySet);

		[DispId(1610743810)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void OnLoad([In][MarshalAs(UnmanagedType.Interface)] ExtendedPropertySet pIExtendedPropertySet);

		[DispId(1610743811)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void OnClose();

		[DispId(1610743812)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void OnBeginCompletePass();

		[DispId(1610743813)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void OnEndCompletePass();

		[DispId(1610743814)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void ValidateInputs([In][MarshalAs(UnmanagedType.Interface)] GRecordset pInputGRecordset);

		[DispId(1610743815)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern bool EvaluateRecord([In][MarshalAs(UnmanagedType.Interface)] GRecordset pInputGRecordset);
	}

	[Guid("6F959241-66D2-11D5-98A0-006097382AF3")]
	[TypeLibType(TypeLibTypeFlags.FCanCreate | TypeLibTypeFlags.FHidden)]
	[ClassInterface(ClassInterfaceType.None)]
	[ComImport]
	public class AttributeFilterWrapperClass : IGMCustomPipeWrapper, AttributeFilterWrapper
	{
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void OnLoad([In][MarshalAs(UnmanagedType.IDispatch)] object pCustomPipe);
	}

#if false // IndexCachePipeClass stands twice: the built copy is PDBPipe_FilterServicesFunctionsAndQueries.cs's, which has the members
	[Guid("2ADD3621-D8AB-11d4-9B43-00C04F7A85EF")]
	[TypeLibType(TypeLibTypeFlags.FCanCreate)]
	[ClassInterface(ClassInterfaceType.None)]
	[ComImport]
	[ComSourceInterfaces("Pelrenor.GeoMedia.PDBPipe._IndexCachePipeEvents")]
	public class IndexCachePipeClass : DGMIndexCachePipe, IndexCachePipe
	{
	}
#endif

	[Guid("52393AE3-FDDC-11D0-8CB5-080036ADCA02")]
	[TypeLibType(TypeLibTypeFlags.FCanCreate | TypeLibTypeFlags.FHidden)]
	[ClassInterface(ClassInterfaceType.None)]
	[ComImport]
	public class BaseTableClass : DGMBaseTable, BaseTable
	{
		[DispId(1610743819)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void AppendRows([In] int Count);

		/// <summary>
		/// Bookmarks cross the boundary as Array values, which marshal as SAFEARRAYs.
		/// </summary>
		[DispId(1610743820)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern int GetRowNumberFromBookmark([In] ref Array ppsach);

		[DispId(1610743821)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern Array GetBookmarkFromRowNumber([In] int RowNumber);

		[DispId(1610743822)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void BroadcastChanges();
	}

	[TypeLibType(TypeLibTypeFlags.FCanCreate)]
	[Guid("09713385-9D72-11D5-9283-0000E22B9EF0")]
	[ClassInterface(ClassInterfaceType.None)]
	[ComImport]
	public class CustomDataPipeClass : DGMCustomDataPipe, CustomDataPipe
	{
		[DispId(4)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.Interface)]
		public virtual extern GField CreateField([In][Optional][MarshalAs(UnmanagedType.Struct)] object Name, [In][Optional][MarshalAs(UnmanagedType.Struct)] object Type, [In][Optional][MarshalAs(UnmanagedType.Struct)] object Size);

		[DispId(5)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.IDispatch)]
		public virtual extern object GetExtension([In][MarshalAs(UnmanagedType.BStr)] string Name);

		[DispId(6)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void Import([In][MarshalAs(UnmanagedType.Struct)] object vInput, [In][Optional][MarshalAs(UnmanagedType.Struct)] object vRows);

		[DispId(7)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void ClearData();

		[DispId(8)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void ClearAll();

		[DispId(9)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void SetFieldExtension([MarshalAs(UnmanagedType.Interface)] GField pAddedField, [MarshalAs(UnmanagedType.BStr)] string bstrName, [MarshalAs(UnmanagedType.IDispatch)] object pExtension);
	}

	/// <summary>
	/// In this string form of ComSourceInterfaces, names are null-separated, and the trailing \0
	/// ends the list.
	/// </summary>
	[ClassInterface(ClassInterfaceType.None)]
	[ComSourceInterfaces("Pelrenor.GeoMedia.PDBPipe.ExtendedPropertySetEvents\0")]
	[TypeLibType(TypeLibTypeFlags.FCanCreate)]
	[Guid("E5148CB1-9C99-11D2-A36F-00600893501A")]
	[ComImport]
	public class PDOConnectionClass : DGMPDOConnection, PDOConnection
	{
	}

	/// <summary>
	/// Receives the Change callback once it is registered with Advise and forwards it to the stored
	/// delegate. m_dwCookie keeps the Advise cookie so remove can pass it to Unadvise.
	/// </summary>
	[ClassInterface(ClassInterfaceType.None)]
	public sealed class ExtendedPropertySetEvents_SinkHelper : ExtendedPropertySetEvents
	{
		public ExtendedPropertySetEvents_ChangeEventHandler m_ChangeDelegate;
		public int m_dwCookie;

		public void Change(string propertyName, object propertyValue, short changeType)
		{
			// With no delegate set, the callback is ignored.
			if (m_ChangeDelegate != null)
			{
				m_ChangeDelegate(propertyName, propertyValue, changeType);
				return;
			}
		}

		internal ExtendedPropertySetEvents_SinkHelper()
		{
			m_dwCookie = 0;
			m_ChangeDelegate = null;
		}
	}

	internal sealed partial class ExtendedPropertySetEvents_EventProvider : ExtendedPropertySetEvents_Event, IDisposable
	{
		/// <summary>
		/// The connection point and the sink list are both null until the first add and again after
		/// the last remove. Init sets both together.
		/// </summary>
		private UCOMIConnectionPointContainer m_ConnectionPointContainer;
		private ArrayList m_aEventSinkHelpers;
		private UCOMIConnectionPoint m_ConnectionPoint;

		private void Init()
		{
			UCOMIConnectionPoint pCP = null;
			// IID of the event interface. FindConnectionPoint returns the point through which the
			// container raises those events.
			Guid riid = new Guid(new byte[16] { 160, 205, 21, 58, 10, 68, 209, 17, 152, 17, 0, 96, 151, 45, 157, 183 });
			m_ConnectionPointContainer.FindConnectionPoint(ref riid, out pCP);
			m_ConnectionPoint = pCP;
			m_aEventSinkHelpers = new ArrayList();
		}

		public event ExtendedPropertySetEvents_ChangeEventHandler Change
		{
			add
			{
				// Locking on the provider serializes Init, adds and removes across every event it
				// exposes.
				Monitor.Enter(this);
				try
				{
					if (m_ConnectionPoint == null)
					{
						Init();
					}
					ExtendedPropertySetEvents_SinkHelper sinkHelper = new ExtendedPropertySetEvents_SinkHelper();
					int dwCookie = 0;
					// Advise runs before the delegate is stored. An event that arrives in between
					// finds a null delegate and is dropped. If Advise throws, the sink is never
					// added to the list.
					m_ConnectionPoint.Advise(sinkHelper, out dwCookie);
					sinkHelper.m_dwCookie = dwCookie;
					sinkHelper.m_ChangeDelegate = value;
					m_aEventSinkHelpers.Add(sinkHelper);
				}
				finally
				{
					Monitor.Exit(this);
				}
			}
			remove
			{
				Monitor.Enter(this);
				try
				{
					// Count is read before RemoveAt, so count <= 1 below means the list held only
					// the sink just removed.
					int count = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;
					int index = 0;
					if (index < count)
					{
						while (true)
						{
							ExtendedPropertySetEvents_SinkHelper sinkHelper = (ExtendedPropertySetEvents_SinkHelper)m_aEventSinkHelpers[index];
							// Only the first sink whose delegate equals value is removed, so a
							// handler added twice needs two removes. If none matches, the loop
							// ends and nothing changes.
							if (sinkHelper.m_ChangeDelegate != null && sinkHelper.m_ChangeDelegate.Equals(value))
							{
								m_aEventSinkHelpers.RemoveAt(index);
								m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
								// With the last sink gone, the connection point is released and
								// the list dropped, so the next add runs Init again.
								if (count <= 1)
								{
									Marshal.ReleaseComObject(m_ConnectionPoint);
									m_ConnectionPoint = null;
									m_aEventSinkHelpers = null;
								}
								break;
							}
							if (++index >= count)
							{
								break;
							}
						}
					}
				}
				finally
				{
					Monitor.Exit(this);
				}
			}
		}

		/// <summary>
		/// pContainer must implement the connection point container interface, or the cast throws
		/// InvalidCastException. No connection is made until the first handler is added.
		/// </summary>
		public ExtendedPropertySetEvents_EventProvider(object pContainer)
		{
			m_ConnectionPointContainer = (UCOMIConnectionPointContainer)pContainer;
		}

		/// <summary>
		/// Runs the cleanup now and suppresses the finalizer so it does not run a second time.
		/// </summary>
		public void Dispose()
		{
			// Finalize(); -- C# forbids calling it directly (CS0245); no finalizer is declared here
			GC.SuppressFinalize(this);
		}
	}

	/// <summary>
	/// Forwards RecordProcessed to the stored delegate. The cookie from Advise is kept for
	/// Unadvise.
	/// </summary>
	[ClassInterface(ClassInterfaceType.None)]
	public sealed class _IndexCachePipeEvents_SinkHelper : _IndexCachePipeEvents
	{
		public _IndexCachePipeEvents_RecordProcessedEventHandler m_RecordProcessedDelegate;
		public int m_dwCookie;

		public void RecordProcessed(int recordNumber, ref bool cancel)
		{
			if (m_RecordProcessedDelegate != null)
			{
				// The handler's out parameter writes directly into cancel, so the handler must
				// assign it. With no handler, cancel keeps the value the source passed in.
				m_RecordProcessedDelegate(recordNumber, out cancel);
				return;
			}
		}

		internal _IndexCachePipeEvents_SinkHelper()
		{
			m_dwCookie = 0;
			m_RecordProcessedDelegate = null;
		}
	}

	internal sealed partial class _IndexCachePipeEvents_EventProvider : _IndexCachePipeEvents_Event, IDisposable
	{
		private UCOMIConnectionPointContainer m_ConnectionPointContainer;
		private ArrayList m_aEventSinkHelpers;
		private UCOMIConnectionPoint m_ConnectionPoint;

		private void Init()
		{
			UCOMIConnectionPoint pCP = null;
			// IID of the RecordProcessed event interface, used to find the connection point.
			Guid riid = new Guid(new byte[16] { 75, 52, 113, 9, 114, 157, 213, 17, 146, 131, 0, 0, 226, 43, 158, 240 });
			m_ConnectionPointContainer.FindConnectionPoint(ref riid, out pCP);
			m_ConnectionPoint = pCP;
			m_aEventSinkHelpers = new ArrayList();
		}

		public event _IndexCachePipeEvents_RecordProcessedEventHandler RecordProcessed
		{
			add
			{
				Monitor.Enter(this);
				try
				{
					if (m_ConnectionPoint == null)
					{
						Init();
					}
					_IndexCachePipeEvents_SinkHelper sinkHelper = new _IndexCachePipeEvents_SinkHelper();
					int dwCookie = 0;
					// Registered before the delegate is set, so an early callback hits the null
					// check and is ignored.
					m_ConnectionPoint.Advise(sinkHelper, out dwCookie);
					sinkHelper.m_dwCookie = dwCookie;
					sinkHelper.m_RecordProcessedDelegate = value;
					m_aEventSinkHelpers.Add(sinkHelper);
				}
				finally
				{
					Monitor.Exit(this);
				}
			}
			remove
			{
				Monitor.Enter(this);
				try
				{
					// Count is taken before RemoveAt, so count <= 1 means the removed sink was the
					// only one.
					int count = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;
					int index = 0;
					if (index < count)
					{
						while (true)
						{
							_IndexCachePipeEvents_SinkHelper sinkHelper = (_IndexCachePipeEvents_SinkHelper)m_aEventSinkHelpers[index];
							// Removes only the first matching sink. Each duplicate add needs its
							// own remove.
							if (sinkHelper.m_RecordProcessedDelegate != null && sinkHelper.m_RecordProcessedDelegate.Equals(value))
							{
								m_aEventSinkHelpers.RemoveAt(index);
								m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
								// Releasing here and nulling both fields makes the next add
								// reconnect through Init.
								if (count <= 1)
								{
									Marshal.ReleaseComObject(m_ConnectionPoint);
									m_ConnectionPoint = null;
									m_aEventSinkHelpers = null;
								}
								break;
							}
							if (++index >= count)
							{
								break;
							}
						}
					}
				}
				finally
				{
					Monitor.Exit(this);
				}
			}
		}

		public _IndexCachePipeEvents_EventProvider(object pContainer)
		{
			m_ConnectionPointContainer = (UCOMIConnectionPointContainer)pContainer;
		}

		public void Dispose()
		{
			// Finalize(); -- C# forbids calling it directly (CS0245); no finalizer is declared here
			GC.SuppressFinalize(this);
		}
	}

	/// <summary>
	/// One sink type serves all four recordset events. Each instance has exactly one delegate set,
	/// and callbacks for the other three do nothing.
	/// </summary>
	[ClassInterface(ClassInterfaceType.None)]
	public sealed class _GMRecordsetsEvents_SinkHelper : _GMRecordsetsEvents
	{
		public _GMRecordsetsEvents_AfterRemoveEventHandler m_AfterRemoveDelegate;

		public _GMRecordsetsEvents_BeforeRemoveEventHandler m_BeforeRemoveDelegate;

		public _GMRecordsetsEvents_AfterAppendEventHandler m_AfterAppendDelegate;

		public _GMRecordsetsEvents_BeforeAppendEventHandler m_BeforeAppendDelegate;

		public int m_dwCookie;

		public void AfterRemove(bool success, GRecordset recordset)
		{
			if (m_AfterRemoveDelegate != null)
			{
				m_AfterRemoveDelegate(success, recordset);
				return;
			}
		}

		public void BeforeRemove(GRecordset recordset, ref bool cancel)
		{
			// cancel passes to the handler as out, so a handler must set it. Without a handler,
			// the source's value is returned unchanged.
			if (m_BeforeRemoveDelegate != null)
			{
				m_BeforeRemoveDelegate(recordset, out cancel);
				return;
			}
		}

		public void AfterAppend(bool success, GRecordset recordset)
		{
			if (m_AfterAppendDelegate != null)
			{
				m_AfterAppendDelegate(success, recordset);
				return;
			}
		}

		public void BeforeAppend(GRecordset recordset, ref bool cancel)
		{
			if (m_BeforeAppendDelegate != null)
			{
				m_BeforeAppendDelegate(recordset, out cancel);
				return;
			}
		}

		internal _GMRecordsetsEvents_SinkHelper()
		{
			m_dwCookie = 0;
			m_AfterRemoveDelegate = null;
			m_BeforeRemoveDelegate = null;
			m_AfterAppendDelegate = null;
			m_BeforeAppendDelegate = null;
		}
	}

	internal sealed partial class _GMRecordsetsEvents_EventProvider : _GMRecordsetsEvents_Event, IDisposable
	{
		private UCOMIConnectionPointContainer m_ConnectionPointContainer;
		private ArrayList m_aEventSinkHelpers;
		private UCOMIConnectionPoint m_ConnectionPoint;

		private void Init()
		{
			UCOMIConnectionPoint pCP = null;
			// IID of the recordset event interface. All four events share the connection point
			// found here.
			Guid riid = new Guid(new byte[16] { 47, 52, 113, 9, 114, 157, 213, 17, 146, 131, 0, 0, 226, 43, 158, 240 });
			m_ConnectionPointContainer.FindConnectionPoint(ref riid, out pCP);
			m_ConnectionPoint = pCP;
			m_aEventSinkHelpers = new ArrayList();
		}

		public event _GMRecordsetsEvents_AfterRemoveEventHandler AfterRemove
		{
			add
			{
				Monitor.Enter(this);
				try
				{
					if (m_ConnectionPoint == null)
					{
						Init();
					}
					// Each subscription gets its own sink and its own Advise cookie, even when the
					// same handler is added to several events.
					_GMRecordsetsEvents_SinkHelper sinkHelper = new _GMRecordsetsEvents_SinkHelper();
					int dwCookie = 0;
					m_ConnectionPoint.Advise(sinkHelper, out dwCookie);
					sinkHelper.m_dwCookie = dwCookie;
					sinkHelper.m_AfterRemoveDelegate = value;
					m_aEventSinkHelpers.Add(sinkHelper);
				}
				finally
				{
					Monitor.Exit(this);
				}
			}
			remove
			{
				Monitor.Enter(this);
				try
				{
					// The list holds sinks of all four events, so the connection point is released
					// only when the last sink of any kind is removed.
					int count = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;
					int index = 0;
					if (index < count)
					{
						while (true)
						{
							_GMRecordsetsEvents_SinkHelper sinkHelper = (_GMRecordsetsEvents_SinkHelper)m_aEventSinkHelpers[index];
							// Only the AfterRemove field is compared, so sinks added through the
							// other three events are never matched here.
							if (sinkHelper.m_AfterRemoveDelegate != null && sinkHelper.m_AfterRemoveDelegate.Equals(value))
							{
								m_aEventSinkHelpers.RemoveAt(index);
								m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
								if (count <= 1)
								{
									Marshal.ReleaseComObject(m_ConnectionPoint);
									m_ConnectionPoint = null;
									m_aEventSinkHelpers = null;
								}
								break;
							}
							if (++index >= count)
							{
								break;
							}
						}
					}
				}
				finally
				{
					Monitor.Exit(this);
				}
			}
		}

		public event _GMRecordsetsEvents_BeforeRemoveEventHandler BeforeRemove
		{
			add
			{
				Monitor.Enter(this);
				try
				{
					if (m_ConnectionPoint == null)
					{
						Init();
					}
					_GMRecordsetsEvents_SinkHelper sinkHelper = new _GMRecordsetsEvents_SinkHelper();
					int dwCookie = 0;
					m_ConnectionPoint.Advise(sinkHelper, out dwCookie);
					sinkHelper.m_dwCookie = dwCookie;
					sinkHelper.m_BeforeRemoveDelegate = value;
					m_aEventSinkHelpers.Add(sinkHelper);
				}
				finally
				{
					Monitor.Exit(this);
				}
			}
			remove
			{
				Monitor.Enter(this);
				try
				{
					int count = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;
					int index = 0;
					if (index < count)
					{
						while (true)
						{
							_GMRecordsetsEvents_SinkHelper sinkHelper = (_GMRecordsetsEvents_SinkHelper)m_aEventSinkHelpers[index];
							// Only the BeforeRemove field is compared. A handler added to another
							// event with the same delegate stays subscribed there.
							if (sinkHelper.m_BeforeRemoveDelegate != null && sinkHelper.m_BeforeRemoveDelegate.Equals(value))
							{
								m_aEventSinkHelpers.RemoveAt(index);
								m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
								if (count <= 1)
								{
									Marshal.ReleaseComObject(m_ConnectionPoint);
									m_ConnectionPoint = null;
									m_aEventSinkHelpers = null;
								}
								break;
							}
							if (++index >= count)
							{
								break;
							}
						}
					}
				}
				finally
				{
					Monitor.Exit(this);
				}
			}
		}

		public event _GMRecordsetsEvents_AfterAppendEventHandler AfterAppend
		{
			add
			{
				Monitor.Enter(this);
				try
				{
					if (m_ConnectionPoint == null)
					{
						Init();
					}
					_GMRecordsetsEvents_SinkHelper sinkHelper = new _GMRecordsetsEvents_SinkHelper();
					int dwCookie = 0;
					m_ConnectionPoint.Advise(sinkHelper, out dwCookie);
					sinkHelper.m_dwCookie = dwCookie;
					sinkHelper.m_AfterAppendDelegate = value;
					m_aEventSinkHelpers.Add(sinkHelper);
				}
				finally
				{
					Monitor.Exit(this);
				}
			}
			remove
			{
				Monitor.Enter(this);
				try
				{
					int count = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;
					int index = 0;
					if (index < count)
					{
						while (true)
						{
							_GMRecordsetsEvents_SinkHelper sinkHelper = (_GMRecordsetsEvents_SinkHelper)m_aEventSinkHelpers[index];
							// Matches on the AfterAppend field alone. The first equal sink is
							// unadvised and removed.
							if (sinkHelper.m_AfterAppendDelegate != null && sinkHelper.m_AfterAppendDelegate.Equals(value))
							{
								m_aEventSinkHelpers.RemoveAt(index);
								m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
								if (count <= 1)
								{
									Marshal.ReleaseComObject(m_ConnectionPoint);
									m_ConnectionPoint = null;
									m_aEventSinkHelpers = null;
								}
								break;
							}
							if (++index >= count)
							{
								break;
							}
						}
					}
				}
				finally
				{
					Monitor.Exit(this);
				}
			}
		}

		public event _GMRecordsetsEvents_BeforeAppendEventHandler BeforeAppend
		{
			add
			{
				Monitor.Enter(this);
				try
				{
					if (m_ConnectionPoint == null)
					{
						Init();
					}
					_GMRecordsetsEvents_SinkHelper sinkHelper = new _GMRecordsetsEvents_SinkHelper();
					int dwCookie = 0;
					m_ConnectionPoint.Advise(sinkHelper, out dwCookie);
					sinkHelper.m_dwCookie = dwCookie;
					sinkHelper.m_BeforeAppendDelegate = value;
					m_aEventSinkHelpers.Add(sinkHelper);
				}
				finally
				{
					Monitor.Exit(this);
				}
			}
			remove
			{
				Monitor.Enter(this);
				try
				{
					int count = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;
					int index = 0;
					if (index < count)
					{
						while (true)
						{
							_GMRecordsetsEvents_SinkHelper sinkHelper = (_GMRecordsetsEvents_SinkHelper)m_aEventSinkHelpers[index];
							// Matches on the BeforeAppend field alone. The first equal sink is
							// unadvised and removed.
							if (sinkHelper.m_BeforeAppendDelegate != null && sinkHelper.m_BeforeAppendDelegate.Equals(value))
							{
								m_aEventSinkHelpers.RemoveAt(index);
								m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
								if (count <= 1)
								{
									// Last sink of any event removed: the connection point is
									// released so the next add calls Init again.
									Marshal.ReleaseComObject(m_ConnectionPoint);
									m_ConnectionPoint = null;
									m_aEventSinkHelpers = null;
								}
								break;
							}
							if (++index >= count)
							{
								break;
							}
						}
					}
				}
				finally
				{
					Monitor.Exit(this);
				}
			}
		}

		/// <summary>
		/// The cast requires a connection point container. Nothing is advised until a handler is
		/// added.
		/// </summary>
		public _GMRecordsetsEvents_EventProvider(object pContainer)
		{
			m_ConnectionPointContainer = (UCOMIConnectionPointContainer)pContainer;
		}

		public void Dispose()
		{
			// Finalize(); -- C# forbids calling it directly (CS0245); no finalizer is declared here
			GC.SuppressFinalize(this);
		}
	}
}
