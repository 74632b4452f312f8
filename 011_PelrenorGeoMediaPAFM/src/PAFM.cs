/*
 * Declares the managed side of a COM type library: interfaces and coclasses marked ComImport whose
 * members have no managed body, so each call is forwarded by the runtime to the COM object behind
 * the reference. The enums and string-constant classes supply the values those calls take and
 * return, such as the shape requested from GetAssociatedFeatures or the result of
 * GetAssociationStatus. The collection types expose GetEnumerator through a custom marshaler so
 * they work with foreach. GAssociationRoleClassClass also names an event source interface and
 * implements its event interface, so its events can be subscribed from .NET.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace Pelrenor.GeoMedia.PAFM
{

	/// <summary>
	/// ComImport with the Guid means the runtime binds this interface to an existing COM interface;
	/// the method order and DispIds must match the type library, so members should not be reordered
	/// or renamed.
	/// </summary>
	[TypeLibType((System.Int16)4288)]
	[Guid("097133C8-9D72-11D5-9283-0000E22B9EF0")]
	[ComImport]
	public interface DGMClassObjects : System.Collections.IEnumerable
	{
		/// <summary>
		/// Redeclared with new so the COM attributes apply to IEnumerable's method; the custom
		/// marshaler wraps the COM enumerator as an IEnumerator, which is what lets foreach walk
		/// the collection.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[System.Runtime.InteropServices.DispId(-4)]
		[TypeLibFunc((System.Int16)64)]
		[return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
		new System.Collections.IEnumerator GetEnumerator();
	
		/// <summary>
		/// InternalCall with the Runtime code type means there is no managed body; the runtime
		/// performs the COM call, so a COM failure arrives here as an exception.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[System.Runtime.InteropServices.DispId(2)]
		void Append([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface), System.Runtime.InteropServices.In] GPersist pPersist);
		
		/// <summary>
		/// The index is marshaled as a VARIANT, so any value the COM side accepts as an index can
		/// be passed; the GPersist at that index is returned.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
		[System.Runtime.InteropServices.DispId(3)]
		GPersist Remove([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct), System.Runtime.InteropServices.In] object vIndex);
	}
	
	/// <summary>
	/// Only declares the COM calls; it sets no order for calling them.
	/// </summary>
	[TypeLibType((System.Int16)4288)]
	[Guid("097133C7-9D72-11D5-9283-0000E22B9EF0")]
	[ComImport]
	public interface DGMDefinitionControl
	{
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[System.Runtime.InteropServices.DispId(1)]
		void SetObjects([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct), System.Runtime.InteropServices.In] object vObjects);
		
		/// <summary>
		/// The root preference name goes across as a BSTR and the preference set as an IDispatch,
		/// so the set must be a COM object exposing IDispatch.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[System.Runtime.InteropServices.DispId(2)]
		void RestoreDefaults([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr), System.Runtime.InteropServices.In] string bstrRootPreference, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.IDispatch), System.Runtime.InteropServices.In] object objPreferenceSet);
		
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[System.Runtime.InteropServices.DispId(3)]
		void StoreDefaults([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr), System.Runtime.InteropServices.In] string bstrRootPreference, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.IDispatch), System.Runtime.InteropServices.In] object objPreferenceSet);
		
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[System.Runtime.InteropServices.DispId(4)]
		void Apply();
	}
	
	/// <summary>
	/// The values do not form a dense range: 14 is absent, and gmdtArray and gmdtParentObject lie
	/// far outside the 1 to 21 run, so code must not use these values as array indexes or loop over
	/// them as a range.
	/// </summary>
	[TypeLibType((System.Int16)16)]
	[Guid("09713403-9D72-11D5-9283-0000E22B9EF0")]
	public enum DataTypeConstants
	{
		gmdtBoolean = 1,
		gmdtByte = 2,
		gmdtInteger = 3,
		gmdtLong = 4,
		gmdtCurrency = 5,
		gmdtSingle = 6,
		gmdtDouble = 7,
		gmdtDate = 8,
		gmdtObject = 9,
		gmdtText = 10,
		gmdtLongBinary = 11,
		gmdtMemo = 12,
		gmdtVariant = 13,
		gmdtGuid = 15,
		gmdtPoint = 16,
		gmdtLinear = 17,
		gmdtAreal = 18,
		gmdtAnySpatial = 19,
		gmdtCoverage = 20,
		gmdtGraphicsText = 21,
		/// <summary>
		/// Value 8192 is a single bit (0x2000) sitting above every other member's value.
		/// </summary>
		gmdtArray = 8192,
		gmdtParentObject = 2057
	}
	
	/// <summary>
	/// Only one member exists, so a default or zero value of this enum has no name.
	/// </summary>
	[TypeLibType((System.Int16)16)]
	[Guid("0971340F-9D72-11D5-9283-0000E22B9EF0")]
	public enum ClassTypeConstants
	{
		gmctInherited = 1
	}

	/// <summary>
	/// The ComSourceInterfaces string is a null-separated list of source interface names ended by a
	/// double null, which is why it finishes with \0\0.
	/// </summary>
	[TypeLibType((System.Int16)16)]
	[Guid("09713408-9D72-11D5-9283-0000E22B9EF0")]
	[ClassInterface(ClassInterfaceType.None)]
	[ComSourceInterfaces("Pelrenor.GeoMedia.PAFM._GAssociationRoleClassEvents\0\0")]
	[ComImport]
	public class GAssociationRoleClassClass : _GAssociationRoleClass, GAssociationRoleClass, _GAssociationRoleClassEvents_Event
	{
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
		[System.Runtime.InteropServices.DispId(8)]
		public virtual extern GAssociationRole GetAssociationRole([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.IDispatch), System.Runtime.InteropServices.In] object objDataBound);
	}
	
	/// <summary>
	/// Another coclass whose methods the runtime forwards to COM; results that vary in shape come
	/// back as VARIANT objects the caller must cast.
	/// </summary>
	[TypeLibType((System.Int16)16)]
	[Guid("09713409-9D72-11D5-9283-0000E22B9EF0")]
	[ClassInterface(ClassInterfaceType.None)]
	[ComImport]
	public class GAssociationRoleClass_2 : _GAssociationRole, GAssociationRole
	{
		/// <summary>
		/// Returns a VARIANT because its content depends on the argument: gmarrtGRecordset,
		/// gmarrtFeatures or gmarrtKeys.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)]
		[System.Runtime.InteropServices.DispId(6)]
		public virtual extern object GetAssociatedFeatures([System.Runtime.InteropServices.In] AssociationRoleReturnTypeConstants lngTypeAssociatedFeatures);
		
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)]
		[System.Runtime.InteropServices.DispId(7)]
		public virtual extern object GetConnectivityFeatures([System.Runtime.InteropServices.In] AssociationRoleReturnTypeConstants lngReturnType);
		
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[System.Runtime.InteropServices.DispId(8)]
		public virtual extern AssociationStatusConstants GetAssociationStatus([System.Runtime.InteropServices.In] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] GFeature objFeature);
		
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[System.Runtime.InteropServices.DispId(9)]
		public virtual extern void Associate([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface), System.Runtime.InteropServices.In] GFeature objInstance);
		
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[System.Runtime.InteropServices.DispId(10)]
		public virtual extern void Disassociate([System.Runtime.InteropServices.In] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] GFeature objInstance);
		
		/// <summary>
		/// The bool result is the COM return value, while the reasons come back separately through
		/// the out VARIANT, whose shape the caller has to inspect.
		/// </summary>
		[System.Runtime.InteropServices.DispId(11)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		public virtual extern bool Validate([System.Runtime.InteropServices.In] TraversalConstants enumDeepOrShallow, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] out object varReasons);
	}
	
	/// <summary>
	/// Implements IEnumerable only so foreach works; enumeration goes through the same custom
	/// marshaler as DGMClassObjects.
	/// </summary>
	[TypeLibType((System.Int16)16)]
	[Guid("09713416-9D72-11D5-9283-0000E22B9EF0")]
	[ClassInterface(ClassInterfaceType.None)]
	[ComImport]
	public class GAssociationRoleClassesClass : _GAssociationRoleClasses, GAssociationRoleClasses, System.Collections.IEnumerable
	{
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[System.Runtime.InteropServices.DispId(-4)]
		[return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
		public virtual extern System.Collections.IEnumerator GetEnumerator();
	}
	
	/// <summary>
	/// These values select what GetAssociatedFeatures and GetConnectivityFeatures return; 0 asks
	/// for a recordset.
	/// </summary>
	[TypeLibType((System.Int16)16)]
	public enum AssociationRoleReturnTypeConstants
	{
		gmarrtGRecordset = 0,
		gmarrtFeatures = 1,
		gmarrtKeys = 2
	}
	
	/// <summary>
	/// Because gmasInvalidAssociation is 0, an unset or default value of this enum reads as an
	/// invalid association.
	/// </summary>
	[TypeLibType((System.Int16)16)]
	public enum AssociationStatusConstants
	{
		gmasInvalidAssociation = 0,
		gmasAlreadyAssociated = 1,
		gmasCanAssociate = 2
	}
	
	/// <summary>
	/// The role types are strings, which an enum cannot hold, so they are const fields on an
	/// abstract class that is never instantiated.
	/// </summary>
	[TypeLibType((System.Int16)16)]
	public abstract class AssociationRoleTypesConstants
	{
		[MarshalAs(UnmanagedType.BStr)]
		public const string gmartStandard = "Standard";
		
		[MarshalAs(UnmanagedType.BStr)]
		public const string gmartOwner = "Owner";
		
		[MarshalAs(UnmanagedType.BStr)]
		public const string gmartOwned = "Owned";
	}
	
	/// <summary>
	/// Pairs two calls: one produces a comparison key for the object, and the other turns such a
	/// key back into a bookmark array.
	/// </summary>
	[TypeLibType((System.Int16)4304)]
	[Guid("31A3EE61-4730-11D0-8F97-080036ADCA02")]
	[ComImport]
	public interface EqualityExtension
	{
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[System.Runtime.InteropServices.DispId(1610743808)]
		[return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
		[TypeLibFunc((System.Int16)64)]
		string GetComparisonKey();
		
		/// <summary>
		/// Returns a System.Array rather than a typed array, so callers must cast or index it
		/// generically.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[System.Runtime.InteropServices.DispId(1610743809)]
		[TypeLibFunc((System.Int16)64)]
		System.Array GetBookmarkFromComparisonKey([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr), System.Runtime.InteropServices.In] string ComparisonKey);
	}
	
	/// <summary>
	/// Extension names are passed as BSTR strings, so they live as constants here; a misspelled
	/// literal elsewhere would not be caught at compile time.
	/// </summary>
	[TypeLibType((System.Int16)16)]
	public abstract class ExtensionNameConstants
	{
		[MarshalAs(UnmanagedType.BStr)]
		public const string gmextRecordset = "Recordset";
		
		[MarshalAs(UnmanagedType.BStr)]
		public const string gmextField = "Field";
		
		[MarshalAs(UnmanagedType.BStr)]
		public const string gmextSelection = "Selection";
		
		[MarshalAs(UnmanagedType.BStr)]
		public const string gmextTableDef = "TableDef";
		
		[MarshalAs(UnmanagedType.BStr)]
		public const string gmextFeatureClass = "FeatureClass";
		
		[MarshalAs(UnmanagedType.BStr)]
		public const string gmextAttributeClass = "AttributeClass";
		
		[MarshalAs(UnmanagedType.BStr)]
		public const string gmextFeatureModel = "FeatureModel";
	}

	/// <summary>
	/// Zero is gmfsUninitialized, so a default-constructed value of this enum means the feature is
	/// uninitialized.
	/// </summary>
	[TypeLibType((System.Int16)16)]
	public enum FeatureStateConstants
	{
		gmfsUninitialized = 0,
		gmfsInitialized = 1,
		gmfsEdited = 2,
		gmfsAddedNew = 3
	}
}
