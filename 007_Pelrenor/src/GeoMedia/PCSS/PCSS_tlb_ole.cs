/*
 * Declares managed views of COM interfaces so that .NET code can call a native coordinate-system
 * component. One interface covers a coordinate system's storage settings, resolutions, approximate
 * data-center points and point transformations. Another hands out a coordinate system and its
 * alternate paths, and two expose string collections through a count, an indexed item and an
 * enumerator. Each member is an InternalCall stub whose body the runtime supplies by forwarding to
 * the COM object's vtable, so no managed logic runs here. Because the interfaces are
 * IUnknown-based, callers bind by slot position, and the member order inside each interface has to
 * match the native layout.
 */
namespace Pelrenor.GeoMedia.PCSS
{
    using System;
    using System.Collections;
    using System.Reflection;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    
    
    /// <summary>
    /// IGMCoordSystem3 extends IGMCoordSystem2. Adding, removing or reordering any member below
    /// shifts the vtable slot of every later member, so calls would reach the wrong native method.
    /// </summary>
    [TypeLibType(((short)(272)))]
    [InterfaceType(ComInterfaceType.InterfaceIsIUnknown)]
    [Guid("02DA93B1-DF92-4621-BCA3-D534D3306C8D")]
    [ComImport()]
    public interface IGMCoordSystem3 : IGMCoordSystem2
    {
        #region IGMCoordSystem3 Members

        /// <summary>
        /// With InterfaceIsIUnknown, .NET calls go through the vtable rather than IDispatch, so
        /// these DispId values do not select the method that gets invoked.
        /// </summary>
        [DispId(3)]
        RefSpaceMgr RefSpaceMgr
        {
            // The result is marshaled as a COM interface pointer, so the caller receives a wrapper
            // around a live native object.
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get ;
        }

        /// <summary>
        /// Enum-typed properties cross the boundary as their integer values.
        /// </summary>
        [DispId(4)]
        CSBaseStorageConstants BaseStorageType
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            get ;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [param: In()]
            set ;
        }

        [DispId(5)]
        CSHeightStorageConstants HeightStorageType
        {
            // The short passed to TypeLibFunc is informational metadata taken from the type
            // library and does not change how the call is marshaled.
            [TypeLibFunc(((short)(64))), MethodImpl(MethodImplOptions.InternalCall)]
            get ;
            [TypeLibFunc(((short)(64))), MethodImpl(MethodImplOptions.InternalCall)]
            [param: In()]
            set ;
        }

        [DispId(6)]
        CSLongitudeNormalizationConstants LonNormStorageOpt
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            get ;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [param: In()]
            set ;
        }

        [DispId(7)]
        double ApproxVertDataCenterAsHeightVal
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            get ;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [param: In()]
            set ;
        }

        /// <summary>
        /// StorageToProjectionScale and StorageToPaperScale have getters only and cannot be
        /// assigned through this interface.
        /// </summary>
        [DispId(8)]
        double StorageToProjectionScale
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            get ;
        }

        [DispId(9)]
        double StorageToPaperScale
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            get ;
        }

        /// <summary>
        /// The matrix travels as a SAFEARRAY mapped to System.Array, so its element type and rank
        /// come from the native side and should be checked before casting.
        /// </summary>
        [DispId(10)]
        Array StorageToCompMatrix
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            get ;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [param: In()]
            set ;
        }

        /// <summary>
        /// UnmanagedType.Struct marshals the value as a VARIANT, so the GUID arrives boxed in
        /// whatever form the native object holds. GUIDType is a separate integer property.
        /// </summary>
        [DispId(11)]
        object GUID
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.Struct)]
            get ;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [param: In(), MarshalAs(UnmanagedType.Struct)]
            set ;
        }

        [DispId(12)]
        int GUIDType
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            get ;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [param: In()]
            set ;
        }

        /// <summary>
        /// Each resolution is a Set/Get pair carrying a magnitude plus a unit name as a BSTR, and
        /// the getter returns both through out parameters. A magnitude of 5 means nothing until its
        /// unit string is read with it. PreserveSig is not set, so a failing HRESULT surfaces as an
        /// exception, not a return code.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        void SetHorizResByGroundDistVal([In()] double MagnitudeVal, [In(), MarshalAs(UnmanagedType.BStr)] string UnitStr);

        [MethodImpl(MethodImplOptions.InternalCall)]
        void GetHorizResByGroundDistVal(out double MagnitudeVal, [MarshalAs(UnmanagedType.BStr)] out string UnitStr);

        [MethodImpl(MethodImplOptions.InternalCall)]
        void SetHorizResByAngAlongGroundVal([In()] double MagnitudeVal, [In(), MarshalAs(UnmanagedType.BStr)] string UnitStr);

        [MethodImpl(MethodImplOptions.InternalCall)]
        void GetHorizResByAngAlongGroundVal(out double MagnitudeVal, [MarshalAs(UnmanagedType.BStr)] out string UnitStr);

        [MethodImpl(MethodImplOptions.InternalCall)]
        void SetHorizResByPaperDistVal([In()] double MagnitudeVal, [In(), MarshalAs(UnmanagedType.BStr)] string UnitStr);

        [MethodImpl(MethodImplOptions.InternalCall)]
        void GetHorizResByPaperDistVal(out double MagnitudeVal, [MarshalAs(UnmanagedType.BStr)] out string UnitStr);

        [MethodImpl(MethodImplOptions.InternalCall)]
        void SetVertResByHeightVal([In()] double MagnitudeVal, [In(), MarshalAs(UnmanagedType.BStr)] string UnitStr);

        [MethodImpl(MethodImplOptions.InternalCall)]
        void GetVertResByHeightVal(out double MagnitudeVal, [MarshalAs(UnmanagedType.BStr)] out string UnitStr);

        [MethodImpl(MethodImplOptions.InternalCall)]
        void SetVertResByPaperHeightVal([In()] double MagnitudeVal, [In(), MarshalAs(UnmanagedType.BStr)] string UnitStr);

        [MethodImpl(MethodImplOptions.InternalCall)]
        void GetVertResByPaperHeightVal(out double MagnitudeVal, [MarshalAs(UnmanagedType.BStr)] out string UnitStr);

        /// <summary>
        /// The approximate horizontal data center can be given in geographic, projected, geocentric
        /// or paper form. The geocentric pair takes three coordinates and the others take two.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        void SetApproxHorizDataCenterAsGeogPntVal([In()] double Longitude, [In()] double Latitude);

        [MethodImpl(MethodImplOptions.InternalCall)]
        void GetApproxHorizDataCenterAsGeogPntVal(out double Longitude, out double Latitude);

        [MethodImpl(MethodImplOptions.InternalCall)]
        void SetApproxHorizDataCenterAsProjPntVal([In()] double ProjectionX, [In()] double ProjectionY);

        [MethodImpl(MethodImplOptions.InternalCall)]
        void GetApproxHorizDataCenterAsProjPntVal(out double ProjectionX, out double ProjectionY);

        [MethodImpl(MethodImplOptions.InternalCall)]
        void SetApproxHorizDataCenterAsGeocPntVal([In()] double GeocentricX, [In()] double GeocentricY, [In()] double GeocentricZ);

        [MethodImpl(MethodImplOptions.InternalCall)]
        void GetApproxHorizDataCenterAsGeocPntVal(out double GeocentricX, out double GeocentricY, out double GeocentricZ);

        [MethodImpl(MethodImplOptions.InternalCall)]
        void SetApproxHorizDataCenterAsPaperPntVal([In()] double PaperX, [In()] double PaperY);

        [MethodImpl(MethodImplOptions.InternalCall)]
        void GetApproxHorizDataCenterAsPaperPntVal(out double PaperX, out double PaperY);

        /// <summary>
        /// Points is passed by ref as In/Out, so the converted coordinates come back through the
        /// same array argument. Count is passed separately to tell the native side how many points
        /// to process.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        void TransformPoints([In()] CSPointConstants InputPointType, [In()] int InputSpaceID, [In()] CSPointConstants OutputPointType, [In()] int OutputSpaceID, [In()] int Count, [In(), Out()] ref Array Points);

        /// <summary>
        /// The single-point form overwrites X, Y and Z with the output coordinates, so a caller
        /// that still needs the input must copy it beforehand.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        void TransformPoint([In()] CSPointConstants InputPointType, [In()] int InputSpaceID, [In()] CSPointConstants OutputPointType, [In()] int OutputSpaceID, [In(), Out()] ref double X, [In(), Out()] ref double Y, [In(), Out()] ref double Z);

        [TypeLibFunc(((short)(64)))]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void LoadUsingPrimaryFromMGEfile([In(), MarshalAs(UnmanagedType.BStr)] string MGEfileName);

        /// <summary>
        /// Load and Format use the same SAFEARRAY row layout. Format fills RowFormat by reference,
        /// and Load reads such a row back in.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        void LoadFromGCoordSystemTableRowFormat([In()] Array RowFormat);

        [MethodImpl(MethodImplOptions.InternalCall)]
        void FormatGCoordSystemTableRow([In(), Out()] ref Array RowFormat);

        /// <summary>
        /// The result comes back through an out bool because the native method's return slot is the
        /// HRESULT. The argument is marshaled as IDispatch, so it must be a COM object exposing
        /// that interface.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        void IsEssentiallyIdentical([In(), MarshalAs(UnmanagedType.IDispatch)] object CoordSystem, out bool IsEssentiallyIdentical);

        /// <summary>
        /// The copy is returned as an IDispatch object that the caller has to cast. CopyTo instead
        /// writes into a destination object the caller already has.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        void Clone([MarshalAs(UnmanagedType.IDispatch)] out object CoordSystemClone);

        [MethodImpl(MethodImplOptions.InternalCall)]
        void CopyTo([In(), MarshalAs(UnmanagedType.IDispatch)] object CoordSystemDest);

        [MethodImpl(MethodImplOptions.InternalCall)]
        void GetStorageMeridianConvergence([In()] double Longitude, [In()] double Latitude, [In()] double Height, out double StorageMeridianConvergence);

        /// <summary>
        /// Takes the same four point-type and space arguments as TransformPoints and
        /// TransformPoint, and reports the answer through IsValid.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        void IsTransformationValid([In()] CSPointConstants InputPointType, [In()] int InputSpaceID, [In()] CSPointConstants OutputPointType, [In()] int OutputSpaceID, out bool IsValid);

        [MethodImpl(MethodImplOptions.InternalCall)]
        void ChangeGUID();

        /// <summary>
        /// File names are passed as BSTRs. Opening and reading the file happens on the native side,
        /// and its failures reach .NET as exceptions.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        void SaveToFile([In(), MarshalAs(UnmanagedType.BStr)] string FileName);

        [MethodImpl(MethodImplOptions.InternalCall)]
        void LoadFromFile([In(), MarshalAs(UnmanagedType.BStr)] string FileName);

        [DispId(13)]
        string Name
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.BStr)]
            get ;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [param: In(), MarshalAs(UnmanagedType.BStr)]
            set ;
        }

        [DispId(14)]
        string Description
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.BStr)]
            get ;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [param: In(), MarshalAs(UnmanagedType.BStr)]
            set ;
        }

        /// <summary>
        /// Works like IsEssentiallyIdentical, with the same IDispatch argument and out bool result.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        void IsExactlyIdentical([In(), MarshalAs(UnmanagedType.IDispatch)] object CoordSystem, out bool IsExactlyIdentical);

        [MethodImpl(MethodImplOptions.InternalCall)]
        void LoadFromMGEFileSecondaryCoordSystem([In(), MarshalAs(UnmanagedType.BStr)] string FileName);

        #endregion
    }

    /// <summary>
    /// DefaultMember("CoordSystem") makes CoordSystem the default member for late-bound callers.
    /// Both properties are read-only and return interface pointers.
    /// </summary>
    [TypeLibType(((short)(272)))]
    [InterfaceType(ComInterfaceType.InterfaceIsIUnknown)]
    [DefaultMember("CoordSystem")]
    [Guid("E4B5E810-3DE4-11CE-9CB5-08003601C1AF")]
    [ComImport()]
    public interface IGMCoordSystemsMgr
    {
        #region IGMCoordSystemsMgr Members

        [DispId(0)]
        CoordSystem CoordSystem
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get ;
        }

        [DispId(1)]
        AltCoordSystemPaths AltCoordSystemPaths
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get ;
        }	

        #endregion
    }

    /// <summary>
    /// DefaultMember("Item") lets late-bound callers index the collection directly. Item maps an
    /// int index to a BSTR, and the valid index range is decided by the native collection.
    /// </summary>
    [TypeLibType(((short)(272)))]
    [InterfaceType(ComInterfaceType.InterfaceIsIUnknown)]
    [DefaultMember("Item")]
    [Guid("9A107E92-E0B9-11CE-9657-08003601C1AF")]
    [ComImport()]
    public interface IGMEllipsoidStrings
    {
        [DispId(3)]
        int Count
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            get ;
        }

        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string Item([In()] int index);

        /// <summary>
        /// The custom marshaler converts the native enumerator into a managed IEnumerator, which is
        /// what lets callers walk the items with foreach.
        /// </summary>
        [TypeLibFunc(((short)(64)))]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, Cust" +
            "omMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3" +
            "a")]
        IEnumerator GetEnumerator();
    }

    /// <summary>
    /// Same member layout as IGMEllipsoidStrings under a different interface GUID, so Count, Item
    /// and GetEnumerator are used the same way.
    /// </summary>
    [TypeLibType(((short)(272)))]
    [InterfaceType(ComInterfaceType.InterfaceIsIUnknown)]
    [DefaultMember("Item")]
    [Guid("9A107E90-E0B9-11CE-9657-08003601C1AF")]
    [ComImport()]
    public interface IGMGeodeticDatumStrings
    {
        [DispId(3)]
        int Count
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            get ;
        }

        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string Item([In()] int index);

        /// <summary>
        /// As in IGMEllipsoidStrings, EnumeratorToEnumVariantMarshaler bridges the native
        /// enumerator to IEnumerator.
        /// </summary>
        [TypeLibFunc(((short)(64)))]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, Cust" +
            "omMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3" +
            "a")]
        IEnumerator GetEnumerator();
    }
}
