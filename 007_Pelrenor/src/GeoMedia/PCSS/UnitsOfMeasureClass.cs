/*
 * Exposes a COM-created unit-of-measure object to managed code. The runtime creates the native
 * object from the class GUID and sends every extern member to it, so no member here has a managed
 * body. The same eight operations can be reached three ways: through the public virtual members,
 * which carry dispatch IDs 100 to 107, and through explicit implementations of two table
 * interfaces. The int unit IDs returned by GetUnitID and AddUserDefinedUnit are the same kind of
 * value that GetUnitName, ConvertUnitToUnit and DeleteUserDefinedUnit take.
 */
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace Pelrenor.GeoMedia.PCSS
{
	/// <summary>
	/// The GUID is the class ID used to create the native object. ComImport means the class cannot
	/// declare managed fields or bodies. FCanCreate lets callers create it with new, and
	/// ClassInterfaceType.None means callers should reach it through its listed interfaces.
	/// </summary>
	[Guid("BB814580-C2DD-11ce-AF4F-08003601E529")]
	[ClassInterface(ClassInterfaceType.None)]
	[ComImport()]
	[TypeLibType(TypeLibTypeFlags.FCanCreate)]
	public class UnitsOfMeasureClass : DGMUnitsOfMeasure, UnitsOfMeasure, IGMUnitsOfMeasureTables2, IGMUnitsOfMeasureTables
	{
		/// <summary>
		/// PreserveSig keeps this signature exactly as declared, so the int returned is the native
		/// result as the native side produces it.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(100)]
		public virtual extern int AddUserDefinedUnit([In] UnitTypeConstants UnitType, [In] [MarshalAs(UnmanagedType.BStr)] string UnitName, [In] double NumCompBaseUnits, [In] double UnitOffset, [In] [MarshalAs(UnmanagedType.BStr)] string AppName, [In] [MarshalAs(UnmanagedType.BStr)] string AppVersionStr);

		/// <summary>
		/// Both unit IDs are read within the given UnitType. The converted value is returned
		/// directly as a double.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(101)]
		public virtual extern double ConvertUnitToUnit([In] UnitTypeConstants UnitType, [In] double ValueIn, [In] int UnitIDFrom, [In] int UnitIDTo);

		/// <summary>
		/// AppName and AppVersionStr form the same pair passed to AddUserDefinedUnit and
		/// LoadUserDefinedUnits.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(102)]
		public virtual extern void DeleteUserDefinedUnit([In] UnitTypeConstants UnitType, [In] int UnitID, [In] [MarshalAs(UnmanagedType.BStr)] string AppName, [In] [MarshalAs(UnmanagedType.BStr)] string AppVersionStr);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(103)]
		public virtual extern int GetCompBaseUnit([In] UnitTypeConstants UnitType);

		/// <summary>
		/// Filter is optional and marshaled as a VARIANT. When a C# caller omits it, the compiler
		/// passes Type.Missing, which the native side receives as a missing argument.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(104)]
		[return: MarshalAs(UnmanagedType.Interface)]
		public virtual extern UnitIDs GetUnitIDs([In] UnitTypeConstants UnitType, [In] [Optional] [MarshalAs(UnmanagedType.Struct)] object Filter);

		/// <summary>
		/// CaseFlag works like the Filter argument above: it is an optional VARIANT, and omitting
		/// it sends Type.Missing.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(105)]
		public virtual extern int GetUnitID([In] UnitTypeConstants UnitType, [In] [MarshalAs(UnmanagedType.BStr)] string UnitName, [In] [Optional] [MarshalAs(UnmanagedType.Struct)] object CaseFlag);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(106)]
		[return: MarshalAs(UnmanagedType.BStr)]
		public virtual extern string GetUnitName([In] int UnitID);

		/// <summary>
		/// Takes the same application name and version pair used when user-defined units are added
		/// or deleted.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(107)]
		public virtual extern void LoadUserDefinedUnits([In] [MarshalAs(UnmanagedType.BStr)] string AppName, [In] [MarshalAs(UnmanagedType.BStr)] string AppVersionStr);

		/// <summary>
		/// From here down, the members prefixed with an interface name are explicit
		/// implementations. They can only be called through a reference of that interface type, not
		/// through a UnitsOfMeasureClass reference.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		extern int IGMUnitsOfMeasureTables2.AddUserDefinedUnit([In] UnitTypeConstants UnitType, [In] [MarshalAs(UnmanagedType.BStr)] string UnitName, [In] double NumCompBaseUnits, [In] double UnitOffset, [In] [MarshalAs(UnmanagedType.BStr)] string AppName, [In] [MarshalAs(UnmanagedType.BStr)] string AppVersionStr);

		[MethodImpl(MethodImplOptions.InternalCall)]
		extern double IGMUnitsOfMeasureTables2.ConvertUnitToUnit([In] UnitTypeConstants UnitType, [In] double ValueIn, [In] int UnitIDFrom, [In] int UnitIDTo);

		[MethodImpl(MethodImplOptions.InternalCall)]
		extern void IGMUnitsOfMeasureTables2.DeleteUserDefinedUnit([In] UnitTypeConstants UnitType, [In] int UnitID, [In] [MarshalAs(UnmanagedType.BStr)] string AppName, [In] [MarshalAs(UnmanagedType.BStr)] string AppVersionStr);

		[MethodImpl(MethodImplOptions.InternalCall)]
		extern int IGMUnitsOfMeasureTables2.GetCompBaseUnit([In] UnitTypeConstants UnitType);

		[MethodImpl(MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.Interface)]
		extern UnitIDs IGMUnitsOfMeasureTables2.GetUnitIDs([In] UnitTypeConstants UnitType, [In] [Optional] [MarshalAs(UnmanagedType.Struct)] object Filter);

		[MethodImpl(MethodImplOptions.InternalCall)]
		extern int IGMUnitsOfMeasureTables2.GetUnitID([In] UnitTypeConstants UnitType, [In] [MarshalAs(UnmanagedType.BStr)] string UnitName, [In] [Optional] [MarshalAs(UnmanagedType.Struct)] object CaseFlag);

		[MethodImpl(MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.BStr)]
		extern string IGMUnitsOfMeasureTables2.GetUnitName([In] int UnitID);

		[MethodImpl(MethodImplOptions.InternalCall)]
		extern void IGMUnitsOfMeasureTables2.LoadUserDefinedUnits([In] [MarshalAs(UnmanagedType.BStr)] string AppName, [In] [MarshalAs(UnmanagedType.BStr)] string AppVersionStr);

		/// <summary>
		/// The explicit IGMUnitsOfMeasureTables members take the same parameters as their
		/// IGMUnitsOfMeasureTables2 counterparts.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		extern int IGMUnitsOfMeasureTables.AddUserDefinedUnit([In] UnitTypeConstants UnitType, [In] [MarshalAs(UnmanagedType.BStr)] string UnitName, [In] double NumCompBaseUnits, [In] double UnitOffset, [In] [MarshalAs(UnmanagedType.BStr)] string AppName, [In] [MarshalAs(UnmanagedType.BStr)] string AppVersionStr);

		[MethodImpl(MethodImplOptions.InternalCall)]
		extern double IGMUnitsOfMeasureTables.ConvertUnitToUnit([In] UnitTypeConstants UnitType, [In] double ValueIn, [In] int UnitIDFrom, [In] int UnitIDTo);

		[MethodImpl(MethodImplOptions.InternalCall)]
		extern void IGMUnitsOfMeasureTables.DeleteUserDefinedUnit([In] UnitTypeConstants UnitType, [In] int UnitID, [In] [MarshalAs(UnmanagedType.BStr)] string AppName, [In] [MarshalAs(UnmanagedType.BStr)] string AppVersionStr);

		[MethodImpl(MethodImplOptions.InternalCall)]
		extern int IGMUnitsOfMeasureTables.GetCompBaseUnit([In] UnitTypeConstants UnitType);

		/// <summary>
		/// This public overload has no Filter parameter and satisfies
		/// IGMUnitsOfMeasureTables.GetUnitIDs implicitly. On a class reference, GetUnitIDs(type)
		/// binds here rather than to the Filter overload, because C# prefers the candidate that
		/// needs no omitted optional argument.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.Interface)]
		public virtual extern UnitIDs GetUnitIDs([In] UnitTypeConstants UnitType);

		[MethodImpl(MethodImplOptions.InternalCall)]
		extern int IGMUnitsOfMeasureTables.GetUnitID([In] UnitTypeConstants UnitType, [In] [MarshalAs(UnmanagedType.BStr)] string UnitName, [In] [Optional] [MarshalAs(UnmanagedType.Struct)] object CaseFlag);

		[MethodImpl(MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.BStr)]
		extern string IGMUnitsOfMeasureTables.GetUnitName([In] int UnitID);

		/// <summary>
		/// This is the last explicit member. Like the others, it has no managed body and is
		/// dispatched to the native object.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		extern void IGMUnitsOfMeasureTables.LoadUserDefinedUnits([In] [MarshalAs(UnmanagedType.BStr)] string AppName, [In] [MarshalAs(UnmanagedType.BStr)] string AppVersionStr);
	}
}
