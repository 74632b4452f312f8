/*
 * Declares the managed interop surface for a COM map-legend component: creatable coclass wrappers,
 * COM interfaces, and the numeric and string codes exchanged with them. A legend (LegendClass)
 * exposes its LegendEntries collection, which holds LegendEntryClass objects through Append, Move,
 * Remove, Count and the indexer. Each entry binds an input recordset, a geometry field name and a
 * style object, and carries a display scale range and a property set. Every extern member is
 * forwarded by the runtime to the underlying COM object, so all behaviour, validation and errors
 * come from the COM side. A failing HRESULT surfaces as an exception, and out values are then not
 * set.
 */
namespace Pelrenor.GeoMedia.PView {
	using System.Runtime.CompilerServices;
	using System.Runtime.InteropServices;
	
	/// <summary>
	/// ComImport with a GUID makes new LegendEntriesClass() create the COM object registered under
	/// that class id; TypeLibType 2 is FCanCreate. ComSourceInterfaces lets managed handlers
	/// subscribe to IGMLegendEntryEvents events through the IGMLegendEntryEvents_Event members.
	/// </summary>
	[ComImport()]
	[GuidAttribute("0E5F5491-A537-11CF-BEEF-08003601E3E7")]
	[ClassInterfaceAttribute(ClassInterfaceType.None)]
	[ComSourceInterfacesAttribute(typeof(Pelrenor.GeoMedia.PView.IGMLegendEntryEvents))]
	[TypeLibTypeAttribute(((System.Int16)(2)))]
	public class LegendEntriesClass : _DGMLegendEntries, LegendEntries, IGMLegendEntryEvents_Event, IGMLegendEntries, System.Collections.IEnumerable {
		
		/// <summary>
		/// The entry travels as IDispatch and the two positions as VARIANTs. When a C# caller omits
		/// a position, Type.Missing is sent instead. Which position wins when both are given is
		/// decided by the COM object.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610743810)]
		public virtual extern void Append([In()] [MarshalAs(UnmanagedType.IDispatch)] object LegendEntry, [In()] [Optional()] [MarshalAs(UnmanagedType.Struct)] object BeforeIndex, [In()] [Optional()] [MarshalAs(UnmanagedType.Struct)] object AfterIndex);
		
		/// <summary>
		/// Takes the same entry-plus-optional-positions arguments as Append, so omitted positions
		/// are sent as Type.Missing here too.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610743811)]
		public virtual extern void Move([In()] [MarshalAs(UnmanagedType.IDispatch)] object LegendEntry, [In()] [Optional()] [MarshalAs(UnmanagedType.Struct)] object BeforeIndex, [In()] [Optional()] [MarshalAs(UnmanagedType.Struct)] object AfterIndex);
		
		/// <summary>
		/// The index is a VARIANT, so any value convertible to one can be passed. The result comes
		/// back as a plain object that the caller must cast.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610743812)]
		[return: MarshalAs(UnmanagedType.IDispatch)]
		public virtual extern object Remove([In()] [MarshalAs(UnmanagedType.Struct)] object index);
		
		/// <summary>
		/// DispId -4 is DISPID_NEWENUM. The custom marshaler wraps the IEnumVARIANT the COM object
		/// returns in an IEnumerator, which is what lets foreach walk the collection. The marshaler
		/// is named by an assembly-qualified string, so a failure to load it shows up when the call
		/// is marshaled, not at compile time.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(-4)]
		[TypeLibFunc(((System.Int16)(64)))]
		[return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
		public virtual extern System.Collections.IEnumerator GetEnumerator();
		
		/// <summary>
		/// Flag 64 (FHidden) hides it from type-library browsers. It takes the parent as IDispatch
		/// and a 16-bit type code whose meaning is set by the COM side.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[TypeLibFunc(((System.Int16)(64)))]
		public virtual extern void Initialize([In()] [MarshalAs(UnmanagedType.IDispatch)] object pdispParent, short shType);

		/// <summary>
		/// Getter only, so the count can't be assigned from managed code.
		/// </summary>
		[DispId(1610743808)]
		public virtual extern int Count { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] get; }

		/// <summary>
		/// DispId 0 is DISPID_VALUE, which makes this the default member for late-bound callers,
		/// while C# reaches it as entries[index]. The entry is returned as object and needs a cast
		/// to LegendEntry.
		/// </summary>
		[DispId(0)]
		public virtual extern object this[[In, MarshalAs(UnmanagedType.Struct)] object index] { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [return: MarshalAs(UnmanagedType.IDispatch)] get; }
	}
	
	/// <summary>
	/// Values start at 1 and no member maps to 0, so a default-initialised field of this type holds
	/// an undefined value.
	/// </summary>
	public enum LegendEntriesAccessConstants {
		
		gmlesaReadWrite = 1,
		
		gmlesaReadOnly = 2,
		
		gmlesaRestricted = 3,
	}
	
	/// <summary>
	/// Also creatable (flag 2), but unlike LegendEntriesClass it declares no event source
	/// interface.
	/// </summary>
	[ComImport()]
	[GuidAttribute("4A0CA36B-16A4-456A-97D4-F5782E2C0281")]
	[ClassInterfaceAttribute(ClassInterfaceType.None)]
	[TypeLibTypeAttribute(((System.Int16)(2)))]
	public class LegendEntryClass : _DGMLegendEntry, LegendEntry {
		
		/// <summary>
		/// Both bounds are out parameters, so callers need not initialise them. Whether Minimum
		/// must not exceed Maximum is enforced, if at all, by the COM side.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610743839)]
		public virtual extern void GetDisplayScaleRange(out double Minimum, out double Maximum);
		
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610743840)]
		public virtual extern void SetDisplayScaleRange([In()] double Minimum, [In()] double Maximum);
		
		/// <summary>
		/// Returns an IDispatch object, unlike DisplayCopy and GroupCopy, which return a typed
		/// LegendEntry, so callers must cast this result.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610743841)]
		[return: MarshalAs(UnmanagedType.IDispatch)]
		public virtual extern object Copy();
		
		/// <summary>
		/// Typed interface result, so no cast is needed.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610743842)]
		[return: MarshalAs(UnmanagedType.Interface)]
		public virtual extern LegendEntry DisplayCopy();
		
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610743843)]
		[return: MarshalAs(UnmanagedType.Interface)]
		public virtual extern LegendEntry GroupCopy();
		
		/// <summary>
		/// Hidden by flag 64. COM interop marshals the bool result as VARIANT_BOOL by default.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[TypeLibFunc(((System.Int16)(64)))]
		[DispId(1610743844)]
		public virtual extern bool ValidateSource();
		
		/// <summary>
		/// The optional flag is a VARIANT; omitting it in C# sends Type.Missing rather than false.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610743845)]
		public virtual extern void LoadData([In()] [Optional()] [MarshalAs(UnmanagedType.Struct)] object vbForceLoad);

		/// <summary>
		/// Marshaled as BSTR in both directions; a null string is sent as a null BSTR.
		/// </summary>
		[DispId(1610743808)]
		public virtual extern string Name { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [return: MarshalAs(UnmanagedType.BStr)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [param: In, MarshalAs(UnmanagedType.BStr)] set; }

		[DispId(1610743809)]
		public virtual extern string GeometryFieldName { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [return: MarshalAs(UnmanagedType.BStr)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [param: In, MarshalAs(UnmanagedType.BStr)] set; }

		/// <summary>
		/// Typed against GRecordset from the PDBPipe namespace, so using this property needs that
		/// interop assembly at runtime.
		/// </summary>
		[DispId(1610743810)]
		public virtual extern Pelrenor.GeoMedia.PDBPipe.GRecordset InputRecordset { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [return: MarshalAs(UnmanagedType.Interface)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [param: In, MarshalAs(UnmanagedType.Interface)] set; }

		/// <summary>
		/// Typed as object with IDispatch marshaling, so style objects of any kind pass through,
		/// and callers cast what they read.
		/// </summary>
		[DispId(1610743811)]
		public virtual extern object Style { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [return: MarshalAs(UnmanagedType.IDispatch)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [param: In, MarshalAs(UnmanagedType.IDispatch)] set; }

		/// <summary>
		/// Getter only: the property set can be read and worked on through its own members but not
		/// replaced.
		/// </summary>
		[DispId(1610743812)]
		public virtual extern Pelrenor.GeoMedia.PClient.GMProperties PropertySet { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [return: MarshalAs(UnmanagedType.Interface)] get; }
	}
	
	/// <summary>
	/// Values run from 1 to 4 with no member for 0, so a default-initialised field holds an
	/// undefined value.
	/// </summary>
	public enum LegendChangeTypeConstants {
		
		gmlctAll = 1,
		
		gmlctPropertySet = 2,
		
		gmlctName = 3,
		
		gmlctRefresh = 4,
	}
	
	/// <summary>
	/// All (3) equals Render (1) OR GUI (2) numerically, though the enum carries no Flags
	/// attribute.
	/// </summary>
	public enum LegendEntryPurposeConstants {
		
		gmlePurposeRender = 1,
		
		gmlePurposeGUI = 2,
		
		gmlePurposeAll = 3,
	}
	
	/// <summary>
	/// The values are sequential, not bit flags: 3 OR 4 gives 7, which is gmlectRecordsetContent,
	/// so OR-ing two change types yields an unrelated member.
	/// </summary>
	public enum LegendEntryChangeTypeConstants {
		
		gmlectAll = 1,
		
		gmlectGeometryFieldName = 2,
		
		gmlectRecordset = 3,
		
		gmlectStyle = 4,
		
		gmlectUnitType = 5,
		
		gmlectRecordsetStatus = 6,
		
		gmlectRecordsetContent = 7,
		
		gmlectPropertySet = 8,
		
		gmlectName = 9,
		
		gmlectStatus = 10,
		
		gmlectSelected = 11,
		
		gmlectLocatable = 12,
		
		gmlectDisplayMode = 13,
		
		gmlectDisplayScaleRange = 14,
	}
	
	/// <summary>
	/// Flags 4160 are FDispatchable (4096) plus FDual (64), so the interface can be called through
	/// its vtable or through IDispatch. Member declaration order must match the COM vtable, and
	/// reordering breaks early-bound calls.
	/// </summary>
	[ComImport()]
	[GuidAttribute("12B82D8D-0DEB-43BF-A772-3F584600FC54")]
	[InterfaceTypeAttribute(ComInterfaceType.InterfaceIsDual)]
	[TypeLibTypeAttribute(((System.Int16)(4160)))]
	public interface IStyleFolders : System.Collections.IEnumerable {
		
		[DispId(1)]
		void Append([In()] [MarshalAs(UnmanagedType.Interface)] StyleFolder pStyleFolder);
		
		[DispId(2)]
		[return: MarshalAs(UnmanagedType.Interface)]
		StyleFolder Remove([In()] [MarshalAs(UnmanagedType.Struct)] object vIndex);
		
		/// <summary>
		/// The new modifier hides IEnumerable.GetEnumerator, so foreach over an IStyleFolders
		/// reference uses this DISPID_NEWENUM member.
		/// </summary>
		[DispId(-4)]
		[return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
		new System.Collections.IEnumerator GetEnumerator();
	}
	
	/// <summary>
	/// Same shape and dual layout as IStyleFolders, but its items are StyleDefinition objects.
	/// </summary>
	[ComImport()]
	[GuidAttribute("FAB4F4A5-4C33-49E4-A079-E4C28D39BE3C")]
	[InterfaceTypeAttribute(ComInterfaceType.InterfaceIsDual)]
	[TypeLibTypeAttribute(((System.Int16)(4160)))]
	public interface IStyles : System.Collections.IEnumerable {
		
		[DispId(1)]
		void Append([In()] [MarshalAs(UnmanagedType.Interface)] StyleDefinition pStyleDefinition);
		
		/// <summary>
		/// Returns a typed StyleDefinition, unlike the IDispatch result of
		/// LegendEntriesClass.Remove.
		/// </summary>
		[DispId(2)]
		[return: MarshalAs(UnmanagedType.Interface)]
		StyleDefinition Remove([In()] [MarshalAs(UnmanagedType.Struct)] object vIndex);
		
		[DispId(-4)]
		[return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
		new System.Collections.IEnumerator GetEnumerator();
	}
	
	/// <summary>
	/// With no InterfaceType attribute the default, InterfaceIsDual, applies. Flags 4304 add
	/// FHidden (16) and FNonExtensible (128) to FDual and FDispatchable.
	/// </summary>
	[ComImport()]
	[GuidAttribute("4060FF26-EB46-4F61-9E63-40DB77C54CBE")]
	[TypeLibTypeAttribute(((System.Int16)(4304)))]
	public interface IStyleService {
		
		/// <summary>
		/// The list comes back as a VARIANT, so callers inspect its runtime type before using it.
		/// </summary>
		[DispId(1)]
		void GetStyleTypes([MarshalAs(UnmanagedType.Struct)] out object pvListOfStyleTypes);
		
		/// <summary>
		/// Results come back through out parameters, and a failing HRESULT throws, leaving
		/// ppStyleDefinition unset.
		/// </summary>
		[DispId(2)]
		void GetStyle([In()] [MarshalAs(UnmanagedType.BStr)] string bstrStyleType, [MarshalAs(UnmanagedType.Interface)] out StyleDefinition ppStyleDefinition);
		
		[DispId(3)]
		[TypeLibFunc(((System.Int16)(64)))]
		void GetStyleDescription([In()] [MarshalAs(UnmanagedType.BStr)] string bstrStyleType, [MarshalAs(UnmanagedType.BStr)] out string pbstrDescription);
		
		/// <summary>
		/// Two strings go in, and a help file name and an integer help id come out.
		/// </summary>
		[TypeLibFunc(((System.Int16)(64)))]
		[DispId(4)]
		void GetStyleHelpInformation([In()] [MarshalAs(UnmanagedType.BStr)] string bstrStyleType, [In()] [MarshalAs(UnmanagedType.BStr)] string bstrControlType, [MarshalAs(UnmanagedType.BStr)] out string pbstrHelpFileName, out int plHelpID);
	}
	
	[ComImport()]
	[TypeLibTypeAttribute(((System.Int16)(4304)))]
	[GuidAttribute("C89E5733-B3BA-4597-9CDB-98F11001AF63")]
	public interface IGMStyleDefinitionControl2 {
		
		/// <summary>
		/// Both accessors are hidden and share DispId 1. The bool is marshaled as VARIANT_BOOL.
		/// </summary>
		[DispId(1)]
		bool IsForChildStyle {
			[TypeLibFunc(((System.Int16)(64)))]
			[DispId(1)]
			get;
			[TypeLibFunc(((System.Int16)(64)))]
			[DispId(1)]
			[param: In()]
			set;
		}
	}
	
	/// <summary>
	/// Creatable coclass whose events reach managed handlers through the _ILegendEvents_Event
	/// members.
	/// </summary>
	[ComImport()]
	[GuidAttribute("C78A2622-9165-11CF-BED2-08003601E3E7")]
	[ClassInterfaceAttribute(ClassInterfaceType.None)]
	[ComSourceInterfacesAttribute(typeof(Pelrenor.GeoMedia.PView._ILegendEvents))]
	[TypeLibTypeAttribute(((System.Int16)(2)))]
	public class LegendClass : _DGMLegend, Legend, _ILegendEvents_Event {
		
		/// <summary>
		/// Returns a typed Legend, so no cast is needed, unlike LegendEntryClass.Copy.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610743831)]
		[return: MarshalAs(UnmanagedType.Interface)]
		public virtual extern Legend Copy();
		
		/// <summary>
		/// Hidden by flag 64; it takes no arguments and returns nothing.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610743832)]
		[TypeLibFunc(((System.Int16)(64)))]
		public virtual extern void Fit();
		
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610743833)]
		[TypeLibFunc(((System.Int16)(64)))]
		public virtual extern void Refresh();

		/// <summary>
		/// Getter only: it links a legend to its entries collection, and that collection can't be
		/// swapped from managed code.
		/// </summary>
		[DispId(1610743808)]
		public virtual extern LegendEntries LegendEntries { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [return: MarshalAs(UnmanagedType.Interface)] get; }
	}
	
	/// <summary>
	/// Exchanges geometry as raw byte buffers through pointers rather than marshaled arrays.
	/// </summary>
	[ComImport()]
	[GuidAttribute("F8813D00-BFC2-4E85-87CD-42E26D5188B7")]
	[ComConversionLoss()]
	[TypeLibTypeAttribute(((System.Int16)(4176)))]
	public interface ISimplify {
		
		/// <summary>
		/// ref byte passes the address of a single byte, so a buffer is sent as ref buf[0] with its
		/// length. For example, a 128-byte array is passed as ref buf[0] with DataByteSize 128. An
		/// empty array throws on buf[0] before the call. featureID is passed by reference, so the
		/// COM side can write a value back.
		/// </summary>
		[DispId(1)]
		void AddGeometry(ref byte DataPointer, int DataByteSize, ref int featureID);
		
		/// <summary>
		/// DataPointer is a raw address: the caller allocates the memory, keeps ownership, and must
		/// keep it valid and fixed for the call, for example memory from Marshal.AllocHGlobal.
		/// DataByteSize is by reference, so the COM side can write back a size.
		/// </summary>
		[DispId(2)]
		void GetGeometry(int featureID, System.IntPtr DataPointer, ref int DataByteSize);
	}
	
	/// <summary>
	/// Dual interface hidden by flags 4176 (FDispatchable, FDual, FHidden).
	/// </summary>
	[ComImport()]
	[GuidAttribute("AB4D9159-4BA9-495C-8C23-E3B3CA76F3B0")]
	[InterfaceTypeAttribute(ComInterfaceType.InterfaceIsDual)]
	[TypeLibTypeAttribute(((System.Int16)(4176)))]
	public interface ILegendService {
		
		[DispId(1)]
		[TypeLibFunc(((System.Int16)(64)))]
		void GetLegendEntryTypes([MarshalAs(UnmanagedType.Struct)] out object pvListOfLegendEntryTypes);
		
		/// <summary>
		/// One type name goes in and eight values come out: seven strings and one integer. C#
		/// requires every out argument at the call site.
		/// </summary>
		[DispId(2)]
		[TypeLibFunc(((System.Int16)(64)))]
		void GetLegendEntryInfo([In()] [MarshalAs(UnmanagedType.BStr)] string bstrLegendEntryType, [MarshalAs(UnmanagedType.BStr)] out string pbstrDescription, [MarshalAs(UnmanagedType.BStr)] out string pbstrProgID, out int lGeometryTypes, [MarshalAs(UnmanagedType.BStr)] out string pbstrSmall, [MarshalAs(UnmanagedType.BStr)] out string pbstrMedium, [MarshalAs(UnmanagedType.BStr)] out string pbstrLarge, [MarshalAs(UnmanagedType.BStr)] out string pbstrMain, [MarshalAs(UnmanagedType.BStr)] out string pbstrPath);
	}
	
	/// <summary>
	/// IUnknown-only, so calls go purely through the vtable in declaration order and no DispIds
	/// apply. It doesn't extend IEnumerable, yet foreach still works because GetEnumerator is
	/// public and returns IEnumerator. Flags 144 are FNonExtensible (128) plus FHidden (16).
	/// </summary>
	[ComImport()]
	[GuidAttribute("228F0584-9EC6-11CF-9E47-08003601E012")]
	[InterfaceTypeAttribute(ComInterfaceType.InterfaceIsIUnknown)]
	[System.Reflection.DefaultMemberAttribute("Item")]
	[TypeLibTypeAttribute(((System.Int16)(144)))]
	public interface IGMLocatedObjectsCollection {
		
		/// <summary>
		/// A method rather than an indexer, so C# calls Item(index). DefaultMember marks it as the
		/// default for reflection-based and late-bound callers.
		/// </summary>
		[return: MarshalAs(UnmanagedType.IDispatch)]
		object Item([In()] [MarshalAs(UnmanagedType.Struct)] object index);
		
		void Add([In()] [MarshalAs(UnmanagedType.IDispatch)] object pObject);
		
		/// <summary>
		/// Takes the object itself rather than an index, unlike Remove on the legend collections.
		/// </summary>
		void Delete([In()] [MarshalAs(UnmanagedType.IDispatch)] object pObject);
		
		void Clear();
		
		/// <summary>
		/// Membership is decided on the COM side for the given IDispatch object.
		/// </summary>
		bool IsMember([In()] [MarshalAs(UnmanagedType.IDispatch)] object pObject);
		
		[TypeLibFunc(((System.Int16)(64)))]
		[return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
		System.Collections.IEnumerator GetEnumerator();
	}
	
	/// <summary>
	/// Flags 4304 make it a hidden, non-extensible dual interface. Its members carry DispIds 1 to 3
	/// and 5 to 7.
	/// </summary>
	[ComImport()]
	[GuidAttribute("09713484-9D72-11D5-9283-0000E22B9EF0")]
	[TypeLibTypeAttribute(((System.Int16)(4304)))]
	public interface IGMStyleDefinitionControl {
		
		/// <summary>
		/// Flags 4304 again, so these property accessors share DispId 1 and are hidden.
		/// </summary>
		[DispId(1)]
		IGMChangeCallback Listener {
			[TypeLibFunc(((System.Int16)(64)))]
			[DispId(1)]
			[return: MarshalAs(UnmanagedType.Interface)]
			get;
			[DispId(1)]
			[TypeLibFunc(((System.Int16)(64)))]
			[param: In()]
			[param: MarshalAs(UnmanagedType.Interface)]
			set;
		}
		
		/// <summary>
		/// The style definition travels as a VARIANT, not a typed interface, so callers cast the
		/// result themselves.
		/// </summary>
		[DispId(2)]
		object StyleDefinition {
			[TypeLibFunc(((System.Int16)(64)))]
			[DispId(2)]
			[return: MarshalAs(UnmanagedType.Struct)]
			get;
			[TypeLibFunc(((System.Int16)(64)))]
			[DispId(2)]
			[param: In()]
			[param: MarshalAs(UnmanagedType.Struct)]
			set;
		}
		
		/// <summary>
		/// Typed against the GDO recordset interface from a separate namespace.
		/// </summary>
		[DispId(3)]
		Pelrenor.GeoMedia.PDBPipe.GRecordset Recordset {
			[TypeLibFunc(((System.Int16)(64)))]
			[DispId(3)]
			[return: MarshalAs(UnmanagedType.Interface)]
			get;
			[TypeLibFunc(((System.Int16)(64)))]
			[DispId(3)]
			[param: In()]
			[param: MarshalAs(UnmanagedType.Interface)]
			set;
		}
		
		/// <summary>
		/// Hidden; the bool result is marshaled as VARIANT_BOOL.
		/// </summary>
		[DispId(5)]
		[TypeLibFunc(((System.Int16)(64)))]
		bool Validate();
		
		/// <summary>
		/// Takes the same two arguments as StoreDefaults: a root preference name as BSTR and a
		/// preference set as IDispatch.
		/// </summary>
		[DispId(6)]
		[TypeLibFunc(((System.Int16)(64)))]
		void RestoreDefaults([In()] [MarshalAs(UnmanagedType.BStr)] string bstrRootPreference, [In()] [MarshalAs(UnmanagedType.IDispatch)] object objPreferenceSet);
		
		[DispId(7)]
		[TypeLibFunc(((System.Int16)(64)))]
		void StoreDefaults([In()] [MarshalAs(UnmanagedType.BStr)] string bstrRootPreference, [In()] [MarshalAs(UnmanagedType.IDispatch)] object objPreferenceSet);
	}
	
	/// <summary>
	/// The strings are const, so they are copied into calling assemblies at compile time; changing
	/// one here needs those callers rebuilt. Flag 64 on the fields hides them in the type library.
	/// </summary>
	[GuidAttribute("F1E87489-D655-4404-82F6-C1EE9E868A7B")]
	public abstract class LegendEntryPropertyConstants {
		
		[TypeLibVarAttribute(((System.Int16)(64)))]
		[MarshalAs(UnmanagedType.BStr)]
		public const string gmlePropertyTitle = "Title";
		
		[TypeLibVarAttribute(((System.Int16)(64)))]
		[MarshalAs(UnmanagedType.BStr)]
		public const string gmlePropertyClassType = "Class Type";
		
		/// <summary>
		/// Unlike most of these strings, this one has no space in it; each text is sent exactly as
		/// written, spaces included.
		/// </summary>
		[TypeLibVarAttribute(((System.Int16)(64)))]
		[MarshalAs(UnmanagedType.BStr)]
		public const string gmlePropertyLegendEntryType = "LegendEntryType";
		
		/// <summary>
		/// This value contains spaces, so it must be matched character for character by whatever
		/// reads it.
		/// </summary>
		[TypeLibVarAttribute(((System.Int16)(64)))]
		[MarshalAs(UnmanagedType.BStr)]
		public const string gmlePropertyAttributeField = "Thematic Attribute Field";
		
		[TypeLibVarAttribute(((System.Int16)(64)))]
		[MarshalAs(UnmanagedType.BStr)]
		public const string gmlePropertyColorSchemeName = "ColorSchemeName";
		
		[TypeLibVarAttribute(((System.Int16)(64)))]
		[MarshalAs(UnmanagedType.BStr)]
		public const string gmlePropertyMinimumWeight = "Minimum Weight";
		
		[TypeLibVarAttribute(((System.Int16)(64)))]
		[MarshalAs(UnmanagedType.BStr)]
		public const string gmlePropertyMaximumWeight = "Maximum Weight";
		
		[TypeLibVarAttribute(((System.Int16)(64)))]
		[MarshalAs(UnmanagedType.BStr)]
		public const string gmlePropertyClass = "Class";
		
		[TypeLibVarAttribute(((System.Int16)(64)))]
		[MarshalAs(UnmanagedType.BStr)]
		public const string gmlePropertyDisplayVisible = "DisplayVisible";
		
		[TypeLibVarAttribute(((System.Int16)(64)))]
		[MarshalAs(UnmanagedType.BStr)]
		public const string gmlePropertyGroupVisible = "GroupVisible";
		
		[TypeLibVarAttribute(((System.Int16)(64)))]
		[MarshalAs(UnmanagedType.BStr)]
		public const string gmlePropertyAssignColors = "AssignColors";
		
		[TypeLibVarAttribute(((System.Int16)(64)))]
		[MarshalAs(UnmanagedType.BStr)]
		public const string gmlePropertyAssignSizeOrWidth = "AssignSizeOrWidth";
		
		/// <summary>
		/// These three carry no TypeLibVar flag, so unlike the fields above they are not hidden.
		/// </summary>
		[MarshalAs(UnmanagedType.BStr)]
		public const string gmlePropertyValueStandard = "Standard";
		
		[MarshalAs(UnmanagedType.BStr)]
		public const string gmlePropertyValueRange = "Range Thematic";
		
		[MarshalAs(UnmanagedType.BStr)]
		public const string gmlePropertyValueUniqueValue = "Unique Value Thematic";
	}
	
	/// <summary>
	/// Values start at 1, so 0 is not a defined status.
	/// </summary>
	public enum LegendEntryStatusConstants {
		
		gmlEntryDataLoaded = 1,
		
		gmlEntryDataNotLoaded = 2,
		
		gmlEntryRecordsetClosed = 3,
		
		/// <summary>
		/// Invalid (4) and Valid (5) are separate codes in the same sequence, not a boolean pair.
		/// </summary>
		gmlEntryInvalid = 4,
		
		gmlEntryValid = 5,
	}
}
