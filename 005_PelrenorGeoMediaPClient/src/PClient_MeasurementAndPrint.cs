/*
 * Declares managed COM interop bindings for a measurement service, a measurement display, geometry
 * transformation, a property collection and page setup and print commands. No member has a managed
 * body: each ComImport type and extern InternalCall member forwards to the COM object named by its
 * GUID, and the runtime converts arguments as the MarshalAs attributes specify. The types never
 * call one another. They share only parameter types such as point and CoordSystem from the PBasic
 * and PCSS namespaces. In each ComImport interface the order of declaration fixes the vtable slot
 * of every member, so members must not be reordered, inserted or removed.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace Pelrenor.GeoMedia.PClient
{
    /// <summary>
    /// With ComImport and FCanCreate, `new MeasurementServiceClass()` creates the COM object
    /// registered under this GUID. ClassInterfaceType.None means there is no class interface, so
    /// every call reaches COM through one of the three implemented interfaces.
    /// </summary>
    [Guid("9140B681-D411-11CF-A1A0-08003601D502")]
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    [ComImport()]
    [ClassInterface(ClassInterfaceType.None)]
    public class MeasurementServiceClass : DGMMeasurementService2, MeasurementService, DGMMeasurementService
    {
        /// <summary>
        /// For DGMMeasurementService, the explicit implementation further down takes precedence.
        /// Any other implemented interface that declares this same signature binds to this public
        /// method. The length comes back through the out parameter, and a failing HRESULT is raised
        /// as a COMException because PreserveSig is absent.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743817)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden)]
        public virtual extern void ComputePartialLength([In, MarshalAs(UnmanagedType.Interface)] Pelrenor.GeoMedia.PBasic.point Point1, [In, MarshalAs(UnmanagedType.Interface)] Pelrenor.GeoMedia.PBasic.point Point2, out double PartialLength);

        /// <summary>
        /// The generated point arrives as an interface pointer through the out parameter. Distance
        /// and Azimuth are passed by value as plain doubles.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743820)]
        public virtual extern void PointFromDistanceAndAzimuth([In] double Distance, [In] double Azimuth, [MarshalAs(UnmanagedType.Interface)] out Pelrenor.GeoMedia.PBasic.point GeneratedPoint);

        /// <summary>
        /// These explicit implementations can only be reached after casting to
        /// DGMMeasurementService. Both the getter and the setter pass the coordinate system as a
        /// COM interface pointer.
        /// </summary>
        extern Pelrenor.GeoMedia.PCSS.CoordSystem DGMMeasurementService.CoordSystem
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [param: In]
            [param: MarshalAs(UnmanagedType.Interface)]
            set;
        }

        /// <summary>
        /// Geometry is typed object but marshaled as IDispatch in both directions. Any value
        /// assigned here must therefore be something the runtime can hand over as an IDispatch
        /// pointer.
        /// </summary>
        extern object DGMMeasurementService.Geometry
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.IDispatch)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [param: In]
            [param: MarshalAs(UnmanagedType.IDispatch)]
            set;
        }

        /// <summary>
        /// The enum crosses the boundary as its underlying integer value.
        /// </summary>
        extern Pelrenor.GeoMedia.PCSS.CSSReferenceSpaceConstants DGMMeasurementService.ReferenceSpace
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [param: In]
            set;
        }

        /// <summary>
        /// Length, Area, Perimeter, ForwardAzimuth and BackAzimuth have only getters, in both
        /// interfaces, so managed code can read these values but never assign them.
        /// </summary>
        extern double DGMMeasurementService.Length
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
        }

        extern double DGMMeasurementService.Area
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
        }

        extern double DGMMeasurementService.Perimeter
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
        }

        /// <summary>
        /// FHidden only hides the member from type-library browsers. The call still binds through
        /// this interface's vtable slot.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden)]
        extern void DGMMeasurementService.ComputePartialLength([In, MarshalAs(UnmanagedType.Interface)] Pelrenor.GeoMedia.PBasic.point Point1, [In, MarshalAs(UnmanagedType.Interface)] Pelrenor.GeoMedia.PBasic.point Point2, out double PartialLength);

        extern double DGMMeasurementService.ForwardAzimuth
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
        }

        extern double DGMMeasurementService.BackAzimuth
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
        }

        /// <summary>
        /// This is the DGMMeasurementService binding of the public PointFromDistanceAndAzimuth
        /// above. It has the same parameters and the same out-parameter result.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        extern void DGMMeasurementService.PointFromDistanceAndAzimuth([In] double Distance, [In] double Azimuth, [MarshalAs(UnmanagedType.Interface)] out Pelrenor.GeoMedia.PBasic.point GeneratedPoint);

        /// <summary>
        /// DGMMeasurementService2 redeclares the base members in its own vtable; these fill those slots.
        /// </summary>
        extern Pelrenor.GeoMedia.PCSS.CoordSystem DGMMeasurementService2.CoordSystem
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [param: In]
            [param: MarshalAs(UnmanagedType.Interface)]
            set;
        }

        extern object DGMMeasurementService2.Geometry
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.IDispatch)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [param: In]
            [param: MarshalAs(UnmanagedType.IDispatch)]
            set;
        }

        extern Pelrenor.GeoMedia.PCSS.CSSReferenceSpaceConstants DGMMeasurementService2.ReferenceSpace
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [param: In]
            set;
        }

        /// <summary>
        /// These are the same get-only values as the DGMMeasurementService members above, bound to
        /// DGMMeasurementService2's own slots.
        /// </summary>
        extern double DGMMeasurementService2.Length { [MethodImpl(MethodImplOptions.InternalCall)] get; }

        extern double DGMMeasurementService2.Area { [MethodImpl(MethodImplOptions.InternalCall)] get; }

        extern double DGMMeasurementService2.Perimeter { [MethodImpl(MethodImplOptions.InternalCall)] get; }

        extern double DGMMeasurementService2.ForwardAzimuth { [MethodImpl(MethodImplOptions.InternalCall)] get; }

        extern double DGMMeasurementService2.BackAzimuth { [MethodImpl(MethodImplOptions.InternalCall)] get; }
    }

    /// <summary>
    /// This class is creatable through its GUID but hidden in type-library browsers. Every member
    /// uses PreserveSig, so each one returns the raw HRESULT as an int instead of throwing.
    /// </summary>
    [Guid("118B50E5-4489-11D0-A1C9-08003601D502")]
    [TypeLibType(TypeLibTypeFlags.FCanCreate | TypeLibTypeFlags.FHidden)]
    [ComImport()]
    [ClassInterface(ClassInterfaceType.None)]
    public class MeasurementDisplayClass : IGMMeasurementDisplay2, MeasurementDisplay
    {
        /// <summary>
        /// A negative return value means failure, yet nothing is thrown. Callers must check the
        /// result themselves, for example with Marshal.ThrowExceptionForHR.
        /// </summary>
        [DispId(11)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern int Show();

        [DispId(12)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern int Hide();

        [DispId(13)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern int EndGeometry();

        [DispId(14)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern int StartGeometry();

        [DispId(15)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern int ProcessBackup();

        /// <summary>
        /// The click point is passed as a COM interface pointer. Failure is still reported only
        /// through the returned HRESULT.
        /// </summary>
        [DispId(16)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern int ProcessLeftMouseClick([MarshalAs(UnmanagedType.Interface)] Pelrenor.GeoMedia.PBasic.point ClickPoint);

        [DispId(17)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern int ProcessMouseMove([MarshalAs(UnmanagedType.Interface)] Pelrenor.GeoMedia.PBasic.point MovePoint);

        [DispId(18)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern int ProcessTimerEvent();

        /// <summary>
        /// Nothing in these declarations makes Initialize run before the other members; any
        /// required calling order is up to the COM object.
        /// </summary>
        [DispId(19)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern int Initialize();
    }

    /// <summary>
    /// This interface is IUnknown-only, so it has no IDispatch and cannot be used by late-bound
    /// callers. Every call goes through vtable slots in declaration order.
    /// </summary>
    [InterfaceType(ComInterfaceType.InterfaceIsIUnknown)]
    [TypeLibType(TypeLibTypeFlags.FHidden)]
    [Guid("0F59634B-4BBC-11D1-BAAB-080036DB0B03")]
    [ComImport()]
    public interface IGMTransformGeometry
    {
        /// <summary>
        /// The caller chooses the integer user id. The same id is later passed to GetCoordSystem
        /// and GetCoordSystemTransform to refer to this coordinate system.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        void AddCoordSystemByFileName([In] int pCSUserId, [MarshalAs(UnmanagedType.BStr), In] string pCSFName);

        [MethodImpl(MethodImplOptions.InternalCall)]
        void AddCoordSystemByObject([In] int pCSUserId, [MarshalAs(UnmanagedType.Interface), In] Pelrenor.GeoMedia.PCSS.IGMCoordSystem pCSObject);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        Pelrenor.GeoMedia.PCSS.IGMCoordSystem GetCoordSystem([In] int pCSUserId);

        /// <summary>
        /// The result is an untyped IUnknown object. Its marshaled type matches the first parameter
        /// of TransformGeometry, which lets it be passed straight through.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.IUnknown)]
        object GetCoordSystemTransform([In] int pFromCSUserId, [In] int pToCSUserId);

        /// <summary>
        /// The geometry travels as a VARIANT marked In and Out. The object the caller passes in can
        /// therefore be replaced by a different object when the call returns.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        void TransformGeometry([In, MarshalAs(UnmanagedType.IUnknown)] object pCoordSysTransformPathToUse, [In, Out, MarshalAs(UnmanagedType.Struct)] ref object pGeometry);
    }

    /// <summary>
    /// This is a dual interface, so it can be called through its vtable or through IDispatch using
    /// the DispIds below. Its members follow those inherited from ExtendedPropertySet.
    /// </summary>
    [TypeLibType(TypeLibTypeFlags.FDispatchable | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FHidden)]
    [Guid("1FB5933B-0D14-405D-8DAD-67EE2CCA71A9")]
    [ComImport()]
    public interface IGMProperties : ExtendedPropertySet, System.Collections.IEnumerable
    {
        /// <summary>
        /// The value comes back as a VARIANT and arrives as whatever managed type the runtime maps
        /// it to, so callers must cast or test the result.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743808)]
        [return: MarshalAs(UnmanagedType.Struct)]
        object GetValue([MarshalAs(UnmanagedType.BStr), In] string PropertyName);

        /// <summary>
        /// Without PreserveSig, this int is the method's retval and not its HRESULT. A failing
        /// HRESULT is raised as an exception instead.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743809)]
        int SetValue([MarshalAs(UnmanagedType.BStr), In] string PropertyName, [MarshalAs(UnmanagedType.Struct), In] object Value);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809346)]
        void Append([MarshalAs(UnmanagedType.Interface), In] Pelrenor.GeoMedia.PClient.GMProperty pProperty);

        /// <summary>
        /// The index is a VARIANT, so any value the runtime can convert may be passed. The removed
        /// GMProperty is returned to the caller.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809347)]
        [return: MarshalAs(UnmanagedType.Interface)]
        Pelrenor.GeoMedia.PClient.GMProperty Remove([MarshalAs(UnmanagedType.Struct), In] object index);

        /// <summary>
        /// DispId -4 is the standard DISPID_NEWENUM. The custom marshaler wraps the returned
        /// IEnumVARIANT as an IEnumerator so that foreach works. The `new` modifier hides the
        /// GetEnumerator inherited from IEnumerable.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(-4)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        new System.Collections.IEnumerator GetEnumerator();
    }

    /// <summary>
    /// These explicit values are the integers that cross the COM boundary, so renumbering a member
    /// changes what the other side receives.
    /// </summary>
    [TypeLibType(TypeLibTypeFlags.FHidden)]
    public enum MessageTypeConstants
    {
        gmlsInformation = 1,
        gmlsError = 2,
        gmlsWarning = 3,
    }

    /// <summary>
    /// This dual interface has the same members and DispIds as IGMPrint, up to Terminate. Only the
    /// final DispId 1 method differs between the two.
    /// </summary>
    [Guid("79455180-A9A2-11CF-9C88-08003601E60F")]
    [TypeLibType(TypeLibTypeFlags.FDispatchable | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FHidden)]
    [ComImport()]
    public interface IGMPageSetup
    {
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809376)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden)]
        void Initialize([In, MarshalAs(UnmanagedType.IDispatch)] object theApplication, [In, MarshalAs(UnmanagedType.IDispatch)] object theViewListener);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden)]
        [DispId(1610809380)]
        void Activate();

        /// <summary>
        /// In COM interop a bool return is marshaled as VARIANT_BOOL by default, and the same holds
        /// for CanEnable and CanActivate.
        /// </summary>
        [DispId(1610809384)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        bool CanDeactivate([In, MarshalAs(UnmanagedType.IDispatch)] object pViewWindow);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809388)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden)]
        bool CanEnable();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809392)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden)]
        bool CanActivate();

        [DispId(1610809396)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void Deactivate();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809400)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden)]
        void AddView([In, MarshalAs(UnmanagedType.IDispatch)] object theView);

        [TypeLibFunc(TypeLibFuncFlags.FHidden)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809404)]
        void RemoveView([In, MarshalAs(UnmanagedType.IDispatch)] object theView);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden)]
        [DispId(1610809408)]
        void IgnoreEvents([In, MarshalAs(UnmanagedType.IDispatch)] object theView);

        [DispId(1610809412)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void RestoreEvents([In, MarshalAs(UnmanagedType.IDispatch)] object theView);

        [TypeLibFunc(TypeLibFuncFlags.FHidden)]
        [DispId(1610809416)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void Terminate();

        /// <summary>
        /// Note the argument order: the preference set comes before appName here, while
        /// IGMPrint.Print takes appName first. pUOM exists only on this method.
        /// </summary>
        [DispId(1)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void PageSetup([In, MarshalAs(UnmanagedType.IDispatch)] object pMapView, [In, MarshalAs(UnmanagedType.IDispatch)] object pDispPrefSet, [MarshalAs(UnmanagedType.BStr), In] string appName, [MarshalAs(UnmanagedType.BStr), In] string helpFileName, [In, MarshalAs(UnmanagedType.IDispatch)] object pUOM);
    }

    /// <summary>
    /// This interface has a different IID from IGMPageSetup even though its lifecycle members share
    /// the same DispIds, so an object implementing one is not usable through the other.
    /// </summary>
    [TypeLibType(TypeLibTypeFlags.FDispatchable | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FHidden)]
    [Guid("0C825B56-AFFB-11CF-9C92-08003601E60F")]
    [ComImport()]
    public interface IGMPrint
    {
        [TypeLibFunc(TypeLibFuncFlags.FHidden)]
        [DispId(1610809376)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void Initialize([In, MarshalAs(UnmanagedType.IDispatch)] object theApplication, [In, MarshalAs(UnmanagedType.IDispatch)] object theViewListener);

        [DispId(1610809380)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void Activate();

        [TypeLibFunc(TypeLibFuncFlags.FHidden)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809384)]
        bool CanDeactivate([In, MarshalAs(UnmanagedType.IDispatch)] object pViewWindow);

        [TypeLibFunc(TypeLibFuncFlags.FHidden)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809388)]
        bool CanEnable();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden)]
        [DispId(1610809392)]
        bool CanActivate();

        [DispId(1610809396)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void Deactivate();

        [DispId(1610809400)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void AddView([In, MarshalAs(UnmanagedType.IDispatch)] object theView);

        [DispId(1610809404)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void RemoveView([In, MarshalAs(UnmanagedType.IDispatch)] object theView);

        [TypeLibFunc(TypeLibFuncFlags.FHidden)]
        [DispId(1610809408)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void IgnoreEvents([In, MarshalAs(UnmanagedType.IDispatch)] object theView);

        [DispId(1610809412)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void RestoreEvents([In, MarshalAs(UnmanagedType.IDispatch)] object theView);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809416)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden)]
        void Terminate();

        /// <summary>
        /// The arguments are ordered map view, appName, preference set, help file. Swapping the two
        /// IDispatch-versus-BSTR positions to match PageSetup would break marshaling.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden)]
        [DispId(1)]
        void Print([In, MarshalAs(UnmanagedType.IDispatch)] object pMapView, [MarshalAs(UnmanagedType.BStr), In] string appName, [In, MarshalAs(UnmanagedType.IDispatch)] object pDispPrefSet, [MarshalAs(UnmanagedType.BStr), In] string helpFileName);
    }
}
