/*
 * Declares a COM interface through which managed code reaches a native coordinate-system object.
 * It extends IGMCoordSystem with storage settings, scales and an identifier, and with Set/Get
 * method pairs that pass a magnitude together with a unit string. It also has calls that transform
 * points, compare, clone, copy, and load or save the object. No managed code runs here: each call
 * goes through the runtime's COM interop layer to a native object that the caller gets elsewhere
 * and casts to this interface.
 */
using System;
using System.Runtime.InteropServices;

namespace Pelrenor.GeoMedia.PCSS
{
	/// <summary>
	/// Because of ComImport with this Guid, casting a COM object to the interface makes the runtime
	/// QueryInterface for that GUID, and the cast throws InvalidCastException if the object lacks
	/// it. InterfaceIsIUnknown means calls go through the vtable, not IDispatch, and each member
	/// takes a slot in declaration order. So reordering, inserting or removing members would send
	/// calls to the wrong native function. The type-library flags only change how tools list the
	/// interface.
	/// </summary>
	[System.Runtime.InteropServices.ComImport, System.Runtime.InteropServices.InterfaceType(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIUnknown), System.Runtime.InteropServices.TypeLibType(System.Runtime.InteropServices.TypeLibTypeFlags.FHidden | System.Runtime.InteropServices.TypeLibTypeFlags.FNonExtensible), System.Runtime.InteropServices.Guid("4A9551F7-C75B-40F7-B557-02D60097345C")]
	public interface IGMCoordSystem2: Pelrenor.GeoMedia.PCSS.IGMCoordSystem
	{
		#region Properties
		/// <summary>
		/// Read-only here. The native interface pointer comes back wrapped in a runtime callable
		/// wrapper, and the caller can cast it to other interfaces the object supports.
		/// </summary>
		[System.Runtime.InteropServices.DispId(3)]
		Pelrenor.GeoMedia.PCSS.RefSpaceMgr RefSpaceMgr
		{
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
			[return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
			get;
		}

		/// <summary>
		/// The enum crosses the boundary as its underlying integer, so a value the native side
		/// returns need not match a named member of CSBaseStorageConstants.
		/// </summary>
		[System.Runtime.InteropServices.DispId(4)]
		Pelrenor.GeoMedia.PCSS.CSBaseStorageConstants BaseStorageType
		{
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
			get;
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
			[param: System.Runtime.InteropServices.In]
			set;
		}

		/// <summary>
		/// FHidden on the accessors only hides them from type-library browsers. Managed code can
		/// still read and assign the property like the others.
		/// </summary>
		[System.Runtime.InteropServices.DispId(5)]
		Pelrenor.GeoMedia.PCSS.CSHeightStorageConstants HeightStorageType
		{
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall), System.Runtime.InteropServices.TypeLibFunc(System.Runtime.InteropServices.TypeLibFuncFlags.FHidden)]
			get;
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall), System.Runtime.InteropServices.TypeLibFunc(System.Runtime.InteropServices.TypeLibFuncFlags.FHidden)]
			[param: System.Runtime.InteropServices.In]
			set;
		}

		/// <summary>
		/// Marshalled as a plain enum value in both directions, with the same caveat as the other
		/// storage enums about values with no named member.
		/// </summary>
		[System.Runtime.InteropServices.DispId(6)]
		Pelrenor.GeoMedia.PCSS.CSLongitudeNormalizationConstants LonNormStorageOpt
		{
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
			get;
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
			[param: System.Runtime.InteropServices.In]
			set;
		}

		/// <summary>
		/// A single double passed by value; unlike the horizontal center below, this interface
		/// gives it no alternative unit or point forms.
		/// </summary>
		[System.Runtime.InteropServices.DispId(7)]
		double ApproxVertDataCenterAsHeightVal
		{
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
			get;
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
			[param: System.Runtime.InteropServices.In]
			set;
		}

		/// <summary>
		/// Read-only in this interface, so assigning it does not compile.
		/// </summary>
		[System.Runtime.InteropServices.DispId(8)]
		double StorageToProjectionScale
		{
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
			get;
		}

		/// <summary>
		/// Also getter-only, like StorageToProjectionScale.
		/// </summary>
		[System.Runtime.InteropServices.DispId(9)]
		double StorageToPaperScale
		{
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
			get;
		}

		/// <summary>
		/// System.Array marshals as a SAFEARRAY. This declaration fixes neither element type nor
		/// rank, so code reading it must check what the array holds before indexing.
		/// </summary>
		[System.Runtime.InteropServices.DispId(10)]
		System.Array StorageToCompMatrix
		{
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
			get;
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
			[param: System.Runtime.InteropServices.In]
			set;
		}

		/// <summary>
		/// Marshalled as a VARIANT. The managed value is whatever type that VARIANT carries, so
		/// test its runtime type before casting.
		/// </summary>
		[System.Runtime.InteropServices.DispId(11)]
		object GUID
		{
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
			[return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)]
			get;
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
			[param: System.Runtime.InteropServices.In, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)]
			set;
		}

		/// <summary>
		/// A plain 32-bit integer. The declaration ties it to GUID only by name.
		/// </summary>
		[System.Runtime.InteropServices.DispId(12)]
		int GUIDType
		{
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
			get;
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
			[param: System.Runtime.InteropServices.In]
			set;
		}

		#endregion

		#region Methods
		/// <summary>
		/// Without PreserveSig, a failing HRESULT from any method here surfaces as an exception,
		/// not a return value. The unit travels as a BSTR next to the magnitude, so a magnitude
		/// means nothing without its unit string.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		void SetHorizResByGroundDistVal([System.Runtime.InteropServices.In] double MagnitudeVal, [System.Runtime.InteropServices.In, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string UnitStr);

		/// <summary>
		/// Both results come back through out parameters. The unit returned is the native side's,
		/// so read it, not the one passed to the setter.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		void GetHorizResByGroundDistVal(out double MagnitudeVal, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr), System.Runtime.InteropServices.Out] out string UnitStr);

		/// <summary>
		/// Same magnitude-plus-unit shape as the ground-distance setter, here for an angle along
		/// the ground.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		void SetHorizResByAngAlongGroundVal([System.Runtime.InteropServices.In] double MagnitudeVal, [System.Runtime.InteropServices.In, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string UnitStr);

		/// <summary>
		/// Returns the magnitude and unit through out parameters, like the other getters.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		void GetHorizResByAngAlongGroundVal(out double MagnitudeVal, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr), System.Runtime.InteropServices.Out] out string UnitStr);

		/// <summary>
		/// Paper-distance variant; the unit string tells the native side how to read MagnitudeVal.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		void SetHorizResByPaperDistVal([System.Runtime.InteropServices.In] double MagnitudeVal, [System.Runtime.InteropServices.In, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string UnitStr);

		/// <summary>
		/// Out-parameter getter paired with SetHorizResByPaperDistVal.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		void GetHorizResByPaperDistVal(out double MagnitudeVal, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr), System.Runtime.InteropServices.Out] out string UnitStr);

		/// <summary>
		/// Vertical counterpart of the horizontal setters, taking a height magnitude and unit.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		void SetVertResByHeightVal([System.Runtime.InteropServices.In] double MagnitudeVal, [System.Runtime.InteropServices.In, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string UnitStr);

		/// <summary>
		/// Returns the vertical resolution with its unit through out parameters.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		void GetVertResByHeightVal(out double MagnitudeVal, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr), System.Runtime.InteropServices.Out] out string UnitStr);

		/// <summary>
		/// Paper-height variant of the vertical setter.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		void SetVertResByPaperHeightVal([System.Runtime.InteropServices.In] double MagnitudeVal, [System.Runtime.InteropServices.In, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string UnitStr);

		/// <summary>
		/// Out-parameter getter paired with SetVertResByPaperHeightVal.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		void GetVertResByPaperHeightVal(out double MagnitudeVal, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr), System.Runtime.InteropServices.Out] out string UnitStr);

		/// <summary>
		/// Longitude comes before latitude in the argument list. Swapping them compiles, because
		/// both are doubles, but passes the wrong values.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		void SetApproxHorizDataCenterAsGeogPntVal([System.Runtime.InteropServices.In] double Longitude, [System.Runtime.InteropServices.In] double Latitude);

		/// <summary>
		/// Out parameters in the same longitude-then-latitude order as the setter.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		void GetApproxHorizDataCenterAsGeogPntVal(out double Longitude, out double Latitude);

		/// <summary>
		/// Sets the same approximate center, given as projection X and Y.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		void SetApproxHorizDataCenterAsProjPntVal([System.Runtime.InteropServices.In] double ProjectionX, [System.Runtime.InteropServices.In] double ProjectionY);

		/// <summary>
		/// Projection-space getter; X and Y in the same order as the setter.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		void GetApproxHorizDataCenterAsProjPntVal(out double ProjectionX, out double ProjectionY);

		/// <summary>
		/// Geocentric form takes three coordinates, unlike the two-value geographic, projection and
		/// paper forms.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		void SetApproxHorizDataCenterAsGeocPntVal([System.Runtime.InteropServices.In] double GeocentricX, [System.Runtime.InteropServices.In] double GeocentricY, [System.Runtime.InteropServices.In] double GeocentricZ);

		/// <summary>
		/// Returns three geocentric coordinates through out parameters.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		void GetApproxHorizDataCenterAsGeocPntVal(out double GeocentricX, out double GeocentricY, out double GeocentricZ);

		/// <summary>
		/// Paper-space form of the approximate center setter.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		void SetApproxHorizDataCenterAsPaperPntVal([System.Runtime.InteropServices.In] double PaperX, [System.Runtime.InteropServices.In] double PaperY);

		/// <summary>
		/// Paper-space getter; X then Y.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		void GetApproxHorizDataCenterAsPaperPntVal(out double PaperX, out double PaperY);

		/// <summary>
		/// Points is passed by reference in both directions, so the transformed values come back
		/// through the array reference the caller holds after the call. Count travels apart from
		/// the array, so keep it equal to the number of points the array holds. Input and output
		/// each name both a point type and a space ID.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		void TransformPoints([System.Runtime.InteropServices.In] Pelrenor.GeoMedia.PCSS.CSPointConstants InputPointType, [System.Runtime.InteropServices.In] int InputSpaceID, [System.Runtime.InteropServices.In] Pelrenor.GeoMedia.PCSS.CSPointConstants OutputPointType, [System.Runtime.InteropServices.In] int OutputSpaceID, [System.Runtime.InteropServices.In] int Count, [System.Runtime.InteropServices.In, System.Runtime.InteropServices.Out] ref System.Array Points);

		/// <summary>
		/// X, Y and Z are in/out: they carry the input coordinates in and the transformed ones
		/// back. Z is always passed, even when only two coordinates matter.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		void TransformPoint([System.Runtime.InteropServices.In] Pelrenor.GeoMedia.PCSS.CSPointConstants InputPointType, [System.Runtime.InteropServices.In] int InputSpaceID, [System.Runtime.InteropServices.In] Pelrenor.GeoMedia.PCSS.CSPointConstants OutputPointType, [System.Runtime.InteropServices.In] int OutputSpaceID, [System.Runtime.InteropServices.In, System.Runtime.InteropServices.Out] ref double X, [System.Runtime.InteropServices.In, System.Runtime.InteropServices.Out] ref double Y, [System.Runtime.InteropServices.In, System.Runtime.InteropServices.Out] ref double Z);

		/// <summary>
		/// Hidden from type-library browsers but still callable. The file name crosses as a BSTR.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[System.Runtime.InteropServices.TypeLibFunc(System.Runtime.InteropServices.TypeLibFuncFlags.FHidden)]
		void LoadUsingPrimaryFromMGEfile([System.Runtime.InteropServices.In, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string MGEfileName);

		/// <summary>
		/// Takes the array by value. It has the same parameter type as the array
		/// FormatGCoordSystemTableRow fills, so the two calls form a write-then-read pair.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		void LoadFromGCoordSystemTableRowFormat([System.Runtime.InteropServices.In] System.Array RowFormat);

		/// <summary>
		/// The array is passed by ref, in and out, so the caller's variable holds the filled row
		/// after the call.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		void FormatGCoordSystemTableRow([System.Runtime.InteropServices.In, System.Runtime.InteropServices.Out] ref System.Array RowFormat);

		/// <summary>
		/// The result comes back through the out bool, not a return value. The other system is
		/// marshalled as IDispatch, so it must be a COM object exposing IDispatch.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		void IsEssentiallyIdentical([System.Runtime.InteropServices.In, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.IDispatch)] object CoordSystem, out bool IsEssentiallyIdentical);

		/// <summary>
		/// The clone comes back as an IDispatch-marshalled object; cast it to IGMCoordSystem2 (a
		/// QueryInterface) before using these members.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		void Clone([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.IDispatch), System.Runtime.InteropServices.Out] out object CoordSystemClone);

		/// <summary>
		/// The destination is marshalled as IDispatch, like the comparison argument, and is written
		/// by the native side.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		void CopyTo([System.Runtime.InteropServices.In, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.IDispatch)] object CoordSystemDest);

		/// <summary>
		/// Takes a geographic position with height and returns the convergence through the out
		/// parameter.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		void GetStorageMeridianConvergence([System.Runtime.InteropServices.In] double Longitude, [System.Runtime.InteropServices.In] double Latitude, [System.Runtime.InteropServices.In] double Height, out double StorageMeridianConvergence);

		/// <summary>
		/// Takes the same four type and space arguments as TransformPoint. A caller can test a
		/// combination before transforming and get a bool instead of an exception.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		void IsTransformationValid([System.Runtime.InteropServices.In] Pelrenor.GeoMedia.PCSS.CSPointConstants InputPointType, [System.Runtime.InteropServices.In] int InputSpaceID, [System.Runtime.InteropServices.In] Pelrenor.GeoMedia.PCSS.CSPointConstants OutputPointType, [System.Runtime.InteropServices.In] int OutputSpaceID, out bool IsValid);

		/// <summary>
		/// Takes no arguments and returns nothing through its signature; GUID and GUIDType are the
		/// members that read the identifier.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		void ChangeGUID();

		/// <summary>
		/// File name crosses as a BSTR; paired with LoadFromFile below.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		void SaveToFile([System.Runtime.InteropServices.In, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string FileName);

		/// <summary>
		/// Loads into this existing object instead of returning a new one.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		void LoadFromFile([System.Runtime.InteropServices.In, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string FileName);

		#endregion

		/// <summary>
		/// Declared after the methods region, so its accessors come after them in the vtable.
		/// Moving it up beside the other properties would shift every later slot.
		/// </summary>
		[System.Runtime.InteropServices.DispId(13)]
		string Name
		{
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
			[return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
			get;
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
			[param: System.Runtime.InteropServices.In, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
			set;
		}

		/// <summary>
		/// BSTR in both directions; its slot order follows Name, as declared here.
		/// </summary>
		[System.Runtime.InteropServices.DispId(14)]
		string Description
		{
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
			[return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
			get;
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
			[param: System.Runtime.InteropServices.In, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
			set;
		}

		/// <summary>
		/// Last vtable slot. It has the same shape as IsEssentiallyIdentical, returning its answer
		/// through an out bool for an IDispatch-marshalled argument.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		void IsExactlyIdentical([System.Runtime.InteropServices.In, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.IDispatch)] object CoordSystem, out bool IsExactlyIdentical);
	}
}
