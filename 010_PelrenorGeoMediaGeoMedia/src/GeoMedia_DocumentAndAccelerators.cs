/*
 * Declares COM interop interfaces through which managed code reaches a host application's objects:
 * a document with its windows, colors and sub-collections, a collection of dockable controls, and
 * an editable collection of keyboard accelerators. None of the members has a body; every call is
 * forwarded to the COM object behind a runtime callable wrapper. DockableControls and Document are
 * dispatch-only, so calls go through IDispatch by DispId. The two accelerator interfaces are bound
 * by vtable slot. Sub-objects come back typed as object, so callers cast them to a declared
 * interface or use them late bound.
 */
namespace Pelrenor.GeoMedia.GeoMedia
{
	using System.Reflection;
	using System.Runtime.CompilerServices;
	using System.Runtime.InteropServices;
	using System;
	/// <summary>
	/// InterfaceType(2) is InterfaceIsIDispatch, and TypeLibType(4224) combines FDispatchable with
	/// FNonExtensible. Members are invoked by DispId, so their order in this declaration does not
	/// matter, but each DispId must match the server's.
	/// </summary>
	[Guid("D8172C12-6296-11D1-BC6B-080036D10B03")]
	[TypeLibType(4224)]
	[InterfaceType(2)]
	[ComImport()]
	[DefaultMember("Item")]
	public interface DockableControls
	{
		/// <summary>
		/// DispId 0 is the dispatch default member, matching DefaultMember("Item"), so late-bound
		/// callers can index the collection directly. vIndex is marshalled as a VARIANT, so the
		/// managed argument's runtime type decides the variant type the server receives.
		/// </summary>
		[DispId(0)]
		[return: MarshalAs(UnmanagedType.IDispatch)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		object Item([MarshalAs(UnmanagedType.Struct)] object vIndex);

		[DispId(1)]
		object Application
		{
			[return: MarshalAs(UnmanagedType.IDispatch)]
			[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
			get;
		}

		[DispId(2)]
		int Count
		{
			[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
			get;
		}

		[DispId(3)]
		object Parent
		{
			[return: MarshalAs(UnmanagedType.IDispatch)]
			[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
			get;
		}

		/// <summary>
		/// The argument is marshalled as IDispatch, so the object passed in must expose IDispatch
		/// to COM.
		/// </summary>
		[DispId(4)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void Append([MarshalAs(UnmanagedType.IDispatch)] object pDockableControl);

		[DispId(5)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void Remove([MarshalAs(UnmanagedType.Struct)] object vIndex);

		/// <summary>
		/// DispId -4 is DISPID_NEWENUM. The custom marshaler wraps the returned IEnumVARIANT in an
		/// IEnumerator, which lets the collection be used with foreach. TypeLibFunc(64) marks the
		/// method hidden.
		/// </summary>
		[DispId(-4)]
		[return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[TypeLibFunc(64)]
		System.Collections.IEnumerator GetEnumerator();
	}

	/// <summary>
	/// This is also a dispatch-only interface. Getters marshal strings as BSTR and sub-objects as
	/// IDispatch, so every sub-collection arrives as a plain object.
	/// </summary>
	[Guid("D8172C28-6296-11D1-BC6B-080036D10B03")]
	[TypeLibType(4224)]
	[InterfaceType(2)]
	[ComImport()]
	public interface Document
	{
		[DispId(1)]
		object Application
		{
			[return: MarshalAs(UnmanagedType.IDispatch)]
			[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
			get;
		}

		[DispId(2)]
		string FullName
		{
			[return: MarshalAs(UnmanagedType.BStr)]
			[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get;
		}

		[DispId(3)]
		string Name
		{
			[return: MarshalAs(UnmanagedType.BStr)]
			[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get;
		}

		[DispId(4)]
		object Parent
		{
			[return: MarshalAs(UnmanagedType.IDispatch)]
			[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get;
		}

		[DispId(5)]
		string Path
		{
			[return: MarshalAs(UnmanagedType.BStr)]
			[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get;
		}

		[DispId(6)]
		bool ReadOnly
		{
			[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get;
		}

		[DispId(7)]
		bool Saved
		{
			[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get;
		}

		[DispId(8)]
		object Windows
		{
			[return: MarshalAs(UnmanagedType.IDispatch)]
			[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get;
		}

		/// <summary>
		/// This getter returns a bare IUnknown rather than IDispatch. TypeLibFunc(64) hides it from
		/// type-library browsers, as it does for PropertiesCollection, Storage and MasterLegend,
		/// but the runtime still binds it by DispId.
		/// </summary>
		[DispId(9)]
		object _DisplayAdvisor
		{
			[return: MarshalAs(UnmanagedType.IUnknown)]
			[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
			[TypeLibFunc(64)] get;
		}

		/// <summary>
		/// BackgroundColor, HighlightColor, SelectColor and HandleColor are the only writable
		/// properties on Document. Their values cross as plain 32-bit integers with no conversion
		/// on the managed side.
		/// </summary>
		[DispId(10)]
		int BackgroundColor
		{
			[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get;
			[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set;
		}

		[DispId(11)]
		int HighlightColor
		{
			[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get;
			[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set;
		}

		[DispId(12)]
		int SelectColor
		{
			[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get;
			[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set;
		}

		[DispId(13)]
		object Connections
		{
			[return: MarshalAs(UnmanagedType.IDispatch)]
			[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get;
		}

		[DispId(14)]
		object CoordSystemsMgr
		{
			[return: MarshalAs(UnmanagedType.IDispatch)]
			[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get;
		}

		[DispId(15)]
		object Legends
		{
			[return: MarshalAs(UnmanagedType.IDispatch)]
			[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get;
		}

		[DispId(16)]
		object QueryFolder
		{
			[return: MarshalAs(UnmanagedType.IDispatch)]
			[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get;
		}

		[DispId(17)]
		object SelectedObjects
		{
			[return: MarshalAs(UnmanagedType.IDispatch)]
			[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get;
		}

		[DispId(18)]
		int HandleColor
		{
			[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get;
			[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] set;
		}

		[DispId(19)]
		object PropertiesCollection
		{
			[return: MarshalAs(UnmanagedType.IDispatch)]
			[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
			[TypeLibFunc(64)] get;
		}

		[DispId(20)]
		int Storage
		{
			[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
			[TypeLibFunc(64)] get;
		}

		[DispId(21)]
		object MasterLegend
		{
			[return: MarshalAs(UnmanagedType.IDispatch)]
			[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
			[TypeLibFunc(64)] get;
		}

		[DispId(22)]
		object ColorSchemes
		{
			[return: MarshalAs(UnmanagedType.IDispatch)]
			[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get;
		}

		[DispId(23)]
		object SpatialFilters
		{
			[return: MarshalAs(UnmanagedType.IDispatch)]
			[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] get;
		}

		/// <summary>
		/// Both parameters are optional VARIANTs. When a C# caller omits one, the compiler passes
		/// Type.Missing, which the marshaler sends as a missing-argument VARIANT.
		/// </summary>
		[DispId(24)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void Close([Optional] [MarshalAs(UnmanagedType.Struct)] object bSaveChanges, [Optional] [MarshalAs(UnmanagedType.Struct)] object fileName);

		[DispId(25)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void Save();

		[DispId(26)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void SaveAs([MarshalAs(UnmanagedType.BStr)] string fileName);

		[DispId(27)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void NewMapWindow([Optional] [MarshalAs(UnmanagedType.Struct)] object pLegend);

		[DispId(28)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void NewDataWindow();

		[DispId(29)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void RefreshViews();

		[DispId(30)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		bool CanClose();

		[DispId(31)]
		object PropertySet
		{
			[return: MarshalAs(UnmanagedType.IDispatch)]
			[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
			get;
		}

		[DispId(32)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void CreateLayoutWindow();

		[DispId(33)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void DeleteLayoutWindow();

		[DispId(34)]
		object LibraryConnections
		{
			[return: MarshalAs(UnmanagedType.IDispatch)]
			[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
			get;
		}

		[DispId(35)]
		object CatalogConnections
		{
			[return: MarshalAs(UnmanagedType.IDispatch)]
			[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
			get;
		}

		[DispId(36)]
		object StyleFolder
		{
			[return: MarshalAs(UnmanagedType.IDispatch)]
			[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
			get;
		}
	}

	/// <summary>
	/// InterfaceType(1) is InterfaceIsIUnknown, so calls go through the vtable in declaration
	/// order, and reordering or inserting members would call the wrong slots. TypeLibType(400) is
	/// FHidden, FNonExtensible and FOleAutomation. Without PreserveSig, a failing HRESULT surfaces
	/// as a managed exception.
	/// </summary>
	[Guid("D8172C25-6296-11D1-BC6B-080036D10B03")]
	[TypeLibType(400)]
	[InterfaceType(1)]
	[ComImport()]
	public interface IGMAccelerator
	{
		/// <summary>
		/// [param: In] marks each setter value as input only. CommandID, Flags and Key carry the
		/// same three values that IGMAccelerators.Add takes as arguments.
		/// </summary>
		[DispId(1)]
		int CommandID
		{
			[MethodImpl(MethodImplOptions.InternalCall)]
			get;
			[param: In]
			[MethodImpl(MethodImplOptions.InternalCall)]
			set;
		}

		[DispId(2)]
		short Flags
		{
			[MethodImpl(MethodImplOptions.InternalCall)]
			get;
			[param: In]
			[MethodImpl(MethodImplOptions.InternalCall)]
			set;
		}

		[DispId(3)]
		int Key
		{
			[MethodImpl(MethodImplOptions.InternalCall)]
			get;
			[param: In]
			[MethodImpl(MethodImplOptions.InternalCall)]
			set;
		}

		[DispId(4)]
		object Application
		{
			[return: MarshalAs(UnmanagedType.IDispatch)]
			[MethodImpl(MethodImplOptions.InternalCall)]
			get;
		}

		[DispId(5)]
		object Parent
		{
			[return: MarshalAs(UnmanagedType.IDispatch)]
			[MethodImpl(MethodImplOptions.InternalCall)]
			get;
		}
	}

	/// <summary>
	/// Like IGMAccelerator, this interface is bound through its vtable, so member order must match
	/// the server's slot order exactly. The DispIds on the first three members do not affect how
	/// these calls are dispatched.
	/// </summary>
	[Guid("D8172C27-6296-11D1-BC6B-080036D10B03")]
	[TypeLibType(400)]
	[InterfaceType(1)]
	[ComImport()]
	[DefaultMember("Item")]
	public interface IGMAccelerators
	{
		[DispId(1)]
		object Application
		{
			[return: MarshalAs(UnmanagedType.IDispatch)]
			[MethodImpl(MethodImplOptions.InternalCall)]
			get;
		}

		[DispId(2)]
		int Count
		{
			[MethodImpl(MethodImplOptions.InternalCall)]
			get;
		}

		[DispId(3)]
		object Parent
		{
			[return: MarshalAs(UnmanagedType.IDispatch)]
			[MethodImpl(MethodImplOptions.InternalCall)]
			get;
		}

		/// <summary>
		/// Item takes a plain int index, unlike DockableControls.Item, which accepts a VARIANT. Any
		/// other index type must be converted by the caller first.
		/// </summary>
		[return: MarshalAs(UnmanagedType.IDispatch)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		object Item([In] int nIndex);

		/// <summary>
		/// The custom marshaler adapts the returned IEnumVARIANT to IEnumerator for foreach.
		/// TypeLibFunc(64) hides the method, as on DockableControls.
		/// </summary>
		[return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[TypeLibFunc(64)]
		System.Collections.IEnumerator GetEnumerator();

		/// <summary>
		/// The three arguments match the IGMAccelerator properties. The created entry comes back as
		/// an object marshalled from IDispatch.
		/// </summary>
		[return: MarshalAs(UnmanagedType.IDispatch)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		object Add([In] int nCommandID, [In] short sFlags, [In] int nKey);

		/// <summary>
		/// Remove, ResetAll and Update carry no DispId. Only their vtable position after Add
		/// determines which server method each one calls.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		void Remove([In] int nIndex);

		[MethodImpl(MethodImplOptions.InternalCall)]
		void ResetAll();

		[MethodImpl(MethodImplOptions.InternalCall)]
		void Update();
	}
}
