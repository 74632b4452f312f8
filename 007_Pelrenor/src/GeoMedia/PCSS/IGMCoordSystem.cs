/*
 * Declares the managed view of a COM coordinate-system object, so .NET code can read and set its
 * storage options, resolutions and approximate data centre, transform points between spaces, and
 * load, save, compare or copy its definition. The interface is IUnknown-based, so each call binds
 * by its slot position in the COM vtable, and the member order here must match the native
 * interface exactly. Reordering, inserting or removing a member shifts every later slot and
 * silently calls the wrong native method. The members have no managed body: InternalCall hands
 * each one to the runtime's COM forwarding. A failing HRESULT surfaces as an exception, because no
 * member uses PreserveSig.
 */
namespace Pelrenor.GeoMedia.PCSS
{
  using System;
  using System.Runtime.CompilerServices;
  using System.Runtime.InteropServices;
  
  /// <summary>
  /// The IGMCoordSystem COM interface
  /// </summary>
  [Guid("A94CD060-33DF-11CE-9CB5-08003601C1AF")]
  [InterfaceType(ComInterfaceType.InterfaceIsIUnknown)]
  [TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FOleAutomation)]
  [ComImport ()]
  public interface IGMCoordSystem
  {
    /// <summary>
    /// Read-only and marshalled as a COM interface pointer, so the caller receives a
    /// runtime-callable wrapper over the native object. The DispId matters only for late-bound
    /// callers; this early-bound view dispatches through the vtable.
    /// </summary>
    [DispId(3)]
    RefSpaceMgr RefSpaceMgr
    {
      [MethodImpl(MethodImplOptions.InternalCall)]
      [return: MarshalAs(UnmanagedType.Interface)]
      get;
    }
    
    [DispId(4)]
    CSBaseStorageConstants BaseStorageType
    {
      [MethodImpl(MethodImplOptions.InternalCall)]
      get;
      [param : In]
      [MethodImpl(MethodImplOptions.InternalCall)]
      set;
    }
    
    [DispId(5)]
    CSHeightStorageConstants HeightStorageType
    {
      [MethodImpl(MethodImplOptions.InternalCall)]
      [TypeLibFunc(TypeLibFuncFlags.FHidden)]
      get;
      [param : In]
      [MethodImpl(MethodImplOptions.InternalCall)]
      [TypeLibFunc(TypeLibFuncFlags.FHidden)]
      set;
    }
    
    [DispId(6)]
    CSLongitudeNormalizationConstants LonNormStorageOpt
    {
      [MethodImpl(MethodImplOptions.InternalCall)]
      get;
      [param : In]
      [MethodImpl(MethodImplOptions.InternalCall)]
      set;
    }
    
    [DispId(7)]
    double ApproxVertDataCenterAsHeightVal
    {
      [MethodImpl(MethodImplOptions.InternalCall)]
      get;
      [param : In]
      [MethodImpl(MethodImplOptions.InternalCall)]
      set;
    }
    
    [DispId(8)]
    double StorageToProjectionScale
    {
      [MethodImpl(MethodImplOptions.InternalCall)]
      get;
    }
    
    [DispId(9)]
    double StorageToPaperScale
    {
      [MethodImpl(MethodImplOptions.InternalCall)]
      get;
    }
    
    /// <summary>
    /// The array crosses the boundary as a SAFEARRAY in both directions. Its dimensions and element
    /// type are set by the native side, not checked here.
    /// </summary>
    [DispId(10)]
    System.Array StorageToCompMatrix
    {
      [MethodImpl(MethodImplOptions.InternalCall)]
      get;
      [param : In]
      [MethodImpl(MethodImplOptions.InternalCall)]
      set;
    }
    
    /// <summary>
    /// Marshalled as a VARIANT in both directions, so any value the native side accepts can be
    /// stored in the object. GUIDType is a separate int property alongside it.
    /// </summary>
    [DispId(11)]
    object GUID
    {
      [MethodImpl(MethodImplOptions.InternalCall)]
      [return:MarshalAs(UnmanagedType.Struct)]
      get;
      [param : In, MarshalAs(UnmanagedType.Struct)]
      [MethodImpl(MethodImplOptions.InternalCall)]
      set;
    }
    
    [DispId(12)]
    int GUIDType
    {
      [MethodImpl(MethodImplOptions.InternalCall)]
      get;
      [param : In]
      [MethodImpl(MethodImplOptions.InternalCall)]
      set;
    }
    
    /// <summary>
    /// Each Set/Get pair from here on passes a magnitude together with a unit name sent as a BSTR.
    /// The Get form fills both values through out parameters rather than returning a value.
    /// </summary>
    [MethodImpl(MethodImplOptions.InternalCall)]
    void SetHorizResByGroundDistVal([In] double MagnitudeVal, [In, MarshalAs(UnmanagedType.BStr)] string UnitStr);
    
    [MethodImpl(MethodImplOptions.InternalCall)]
    void GetHorizResByGroundDistVal(out double MagnitudeVal, [MarshalAs(UnmanagedType.BStr)] out string UnitStr);
    
    [MethodImpl(MethodImplOptions.InternalCall)]
    void SetHorizResByAngAlongGroundVal([In] double MagnitudeVal, [In, MarshalAs(UnmanagedType.BStr)] string UnitStr);
    
    [MethodImpl(MethodImplOptions.InternalCall)]
    void GetHorizResByAngAlongGroundVal(out double MagnitudeVal, [MarshalAs(UnmanagedType.BStr)] out string UnitStr);
    
    [MethodImpl(MethodImplOptions.InternalCall)]
    void SetHorizResByPaperDistVal([In] double MagnitudeVal, [In, MarshalAs(UnmanagedType.BStr)] string UnitStr);
    
    [MethodImpl(MethodImplOptions.InternalCall)]
    void GetHorizResByPaperDistVal(out double MagnitudeVal, [MarshalAs(UnmanagedType.BStr)] out string UnitStr);
    
    [MethodImpl(MethodImplOptions.InternalCall)]
    void SetVertResByHeightVal([In] double MagnitudeVal, [In, MarshalAs(UnmanagedType.BStr)] string UnitStr);
    
    [MethodImpl(MethodImplOptions.InternalCall)]
    void GetVertResByHeightVal(out double MagnitudeVal, [MarshalAs(UnmanagedType.BStr)] out string UnitStr);
    
    [MethodImpl(MethodImplOptions.InternalCall)]
    void SetVertResByPaperHeightVal([In] double MagnitudeVal, [In, MarshalAs(UnmanagedType.BStr)] string UnitStr);
    
    [MethodImpl(MethodImplOptions.InternalCall)]
    void GetVertResByPaperHeightVal(out double MagnitudeVal, [MarshalAs(UnmanagedType.BStr)] out string UnitStr);
    
    /// <summary>
    /// The approximate horizontal data centre can be set or read as a geographic, projected,
    /// geocentric or paper point. Each form takes its own coordinates: two values, except the
    /// geocentric form, which takes three.
    /// </summary>
    [MethodImpl(MethodImplOptions.InternalCall)]
    void SetApproxHorizDataCenterAsGeogPntVal([In] double Longitude, [In] double Latitude);
    
    [MethodImpl(MethodImplOptions.InternalCall)]
    void GetApproxHorizDataCenterAsGeogPntVal(out double Longitude, out double Latitude);
    
    [MethodImpl(MethodImplOptions.InternalCall)]
    void SetApproxHorizDataCenterAsProjPntVal([In] double ProjectionX, [In] double ProjectionY);
    
    [MethodImpl(MethodImplOptions.InternalCall)]
    void GetApproxHorizDataCenterAsProjPntVal(out double ProjectionX, out double ProjectionY);
    
    [MethodImpl(MethodImplOptions.InternalCall)]
    void SetApproxHorizDataCenterAsGeocPntVal([In] double GeocentricX, [In] double GeocentricY, [In] double GeocentricZ);
    
    [MethodImpl(MethodImplOptions.InternalCall)]
    void GetApproxHorizDataCenterAsGeocPntVal(out double GeocentricX, out double GeocentricY, out double GeocentricZ);
    
    [MethodImpl(MethodImplOptions.InternalCall)]
    void SetApproxHorizDataCenterAsPaperPntVal([In] double PaperX, [In] double PaperY);
    
    [MethodImpl(MethodImplOptions.InternalCall)]
    void GetApproxHorizDataCenterAsPaperPntVal(out double PaperX, out double PaperY);
    
    /// <summary>
    /// Converts points between spaces that are chosen by a point-type constant plus an integer
    /// space ID. The array is passed by ref as a SAFEARRAY, and the native side writes the results
    /// back into it, so the caller must pass an array that holds at least Count points.
    /// </summary>
    [MethodImpl(MethodImplOptions.InternalCall)]
    void TransformPoints([In] CSPointConstants InputPointType, [In] int InputSpaceID, [In] CSPointConstants OutputPointType, [In] int OutputSpaceID, [In] int Count, [In, Out] ref System.Array Points);
    
    /// <summary>
    /// Single-point form of TransformPoints. X, Y and Z are updated in place. A caller with only
    /// two coordinates still has to pass a Z variable.
    /// </summary>
    [MethodImpl(MethodImplOptions.InternalCall)]
    void TransformPoint([In] CSPointConstants InputPointType, [In] int InputSpaceID, [In] CSPointConstants OutputPointType, [In] int OutputSpaceID, [In, Out] ref double X, [In, Out]  ref double Y, [In, Out]  ref double Z);
    
    /// <summary>
    /// FHidden only hides this member from type-library browsers. It still occupies its vtable slot
    /// and must stay in this position.
    /// </summary>
    [MethodImpl(MethodImplOptions.InternalCall)]
    [TypeLibFunc(TypeLibFuncFlags.FHidden)]
    void LoadUsingPrimaryFromMGEfile([In, MarshalAs(UnmanagedType.BStr)] string MGEfileName);
    
    [MethodImpl(MethodImplOptions.InternalCall)]
    void LoadFromGCoordSystemTableRowFormat([In] System.Array RowFormat);
    
    /// <summary>
    /// The caller supplies the array by ref, and the native side fills it with the row layout that
    /// LoadFromGCoordSystemTableRowFormat reads back.
    /// </summary>
    [MethodImpl(MethodImplOptions.InternalCall)]
    void FormatGCoordSystemTableRow([In, Out] ref System.Array RowFormat);
    
    /// <summary>
    /// Both this method and CopyTo and Clone exchange coordinate systems as IDispatch pointers, so
    /// the argument passed must be a COM object that exposes IDispatch. The result comes back
    /// through an out bool, not as a return value.
    /// </summary>
    [MethodImpl(MethodImplOptions.InternalCall)]
    void IsEssentiallyIdentical([In, MarshalAs(UnmanagedType.IDispatch)] object CoordSystem, out bool IsEssentiallyIdentical);
    
    [MethodImpl(MethodImplOptions.InternalCall)]
    void Clone([MarshalAs(UnmanagedType.IDispatch)] out object CoordSystemClone);
    
    [MethodImpl(MethodImplOptions.InternalCall)]
    void CopyTo([In, MarshalAs(UnmanagedType.IDispatch)] object CoordSystemDest);
    
    [MethodImpl(MethodImplOptions.InternalCall)]
    void GetStorageMeridianConvergence([In] double Longitude, [In] double Latitude, [In] double Height, out double StorageMeridianConvergence);
    
    [MethodImpl(MethodImplOptions.InternalCall)]
    void IsTransformationValid([In] CSPointConstants InputPointType, [In] int InputSpaceID, [In] CSPointConstants OutputPointType, [In] int OutputSpaceID, out bool IsValid);
    
    /// <summary>
    /// Takes no arguments. Any effect on the GUID and GUIDType properties happens on the native
    /// side.
    /// </summary>
    [MethodImpl(MethodImplOptions.InternalCall)]
    void ChangeGUID();
    
    /// <summary>
    /// The file name is sent as a BSTR, and its path is resolved by the native code. LoadFromFile
    /// is the matching read operation.
    /// </summary>
    [MethodImpl(MethodImplOptions.InternalCall)]
    void SaveToFile([In, MarshalAs(UnmanagedType.BStr)] string FileName);
    
    [MethodImpl(MethodImplOptions.InternalCall)]
    void LoadFromFile([In, MarshalAs(UnmanagedType.BStr)] string FileName);
  }
}
