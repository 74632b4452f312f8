/*
 * Declares a COM-imported dual interface through which managed code reads and sets a datum
 * transformation's settings and runs it on points. No method body exists in managed code; each
 * call goes to the COM object behind the wrapper. Settings come as pairs of enum-typed and string
 * properties, and sub-objects are reached through read-only properties that return further COM
 * interfaces. Points go through IsTransformationValid, TransformPoint and TransformPoints, which
 * name the input and output spaces on each call. The order of the declarations below fixes the
 * vtable slot each call uses, so members must not be reordered, inserted or removed.
 */
namespace Pelrenor.GeoMedia.PCSS
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// The Guid is the interface ID asked of the COM object when casting to this type, so it must
    /// match the native interface exactly. FHidden only hides the interface from type browsers.
    /// </summary>
    [ComImport, InterfaceType(ComInterfaceType.InterfaceIsDual), TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable), Guid("CFF5EB8A-74BE-11D5-8BCD-0000E230AB17")]
    public interface DGMDatumTransformation2 : DGMDatumTransformation
    {
        /// <summary>
        /// Getter and setter share one DispId, as a COM property's get and put do. The setter sends
        /// the enum as a 4-byte integer, so the enum's values must equal the native constants.
        /// </summary>
        [DispId(1610743808)]
        CSDatumTransformationModelConstants ModelTypeVal { [DispId(1610743808), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [param: In, MarshalAs(UnmanagedType.I4)] [DispId(1610743808), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }
        /// <summary>
        /// Strings travel as BSTRs. How a value set here relates to ModelTypeVal is decided inside
        /// the COM object, and the same holds for the other Val and Str pairs.
        /// </summary>
        [DispId(1610743810)]
        string ModelTypeStr { [DispId(1610743810), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] [return: MarshalAs(UnmanagedType.BStr)] get; [DispId(1610743810), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] [param: In, MarshalAs(UnmanagedType.BStr)] set; }
        [DispId(1610743812)]
        CSGeodeticDatumConstants ForwardInputSpaceGeodeticDatumVal { [DispId(1610743812), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [param: In, MarshalAs(UnmanagedType.I4)] [DispId(1610743812), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }
        [DispId(1610743814)]
        string ForwardInputSpaceGeodeticDatumStr { [DispId(1610743814), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] [return: MarshalAs(UnmanagedType.BStr)] get; [DispId(1610743814), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] [param: In, MarshalAs(UnmanagedType.BStr)] set; }
        [DispId(1610743816)]
        CSGeodeticDatumConstants ForwardOutputSpaceGeodeticDatumVal { [DispId(1610743816), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [param: In, MarshalAs(UnmanagedType.I4)] [DispId(1610743816), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }
        [DispId(1610743818)]
        string ForwardOutputSpaceGeodeticDatumStr { [DispId(1610743818), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] [return: MarshalAs(UnmanagedType.BStr)] get; [DispId(1610743818), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] [param: In, MarshalAs(UnmanagedType.BStr)] set; }
        [DispId(1610743820)]
        CSDatumTransformationDirectionConstants Direction { [DispId(1610743820), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [param: In, MarshalAs(UnmanagedType.I4)] [DispId(1610743820), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }
        [DispId(1610743822)]
        string Name { [DispId(1610743822), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] [return: MarshalAs(UnmanagedType.BStr)] get; [DispId(1610743822), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] [param: In, MarshalAs(UnmanagedType.BStr)] set; }
        [DispId(1610743824)]
        string Description { [DispId(1610743824), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] [return: MarshalAs(UnmanagedType.BStr)] get; [DispId(1610743824), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] [param: In, MarshalAs(UnmanagedType.BStr)] set; }
        /// <summary>
        /// These get-only properties return interface pointers wrapped for managed use. With no
        /// setter, the caller cannot put another object in their place and can change only what the
        /// returned interface itself allows.
        /// </summary>
        [DispId(1610743826)]
        BursaWolf BursaWolf { [DispId(1610743826), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] [return: MarshalAs(UnmanagedType.Interface)] get; }
        [DispId(1610743827)]
        ComplexPolynomial ComplexPolynomial { [DispId(1610743827), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] [return: MarshalAs(UnmanagedType.Interface)] get; }
        [DispId(1610743828)]
        MultipleRegression MultipleRegression { [DispId(1610743828), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] [return: MarshalAs(UnmanagedType.Interface)] get; }
        [DispId(1610743829)]
        SecondDegreePolynomial SecondDegreePolynomial { [DispId(1610743829), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] [return: MarshalAs(UnmanagedType.Interface)] get; }
        [DispId(1610743830)]
        StandardMolodensky StandardMolodensky { [DispId(1610743830), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] [return: MarshalAs(UnmanagedType.Interface)] get; }
        /// <summary>
        /// Both lists come back as DGMStringCollection, which offers only Count, reading by index
        /// and enumeration.
        /// </summary>
        [DispId(1610743831)]
        DGMStringCollection DatumTransModelTypeStrings { [DispId(1610743831), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] [return: MarshalAs(UnmanagedType.Interface)] get; }
        [DispId(1610743832)]
        DGMStringCollection GeodeticDatumStrings { [DispId(1610743832), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] [return: MarshalAs(UnmanagedType.Interface)] get; }
        /// <summary>
        /// The destination is typed as the base DGMDatumTransformation, so any object implementing
        /// that interface can receive the copy.
        /// </summary>
        [DispId(1610743833), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void CopyTo([In, MarshalAs(UnmanagedType.Interface)] DGMDatumTransformation DatumTransformationDest);
        /// <summary>
        /// The answer arrives in IsValid rather than as a return value. Without PreserveSig, a
        /// failing HRESULT surfaces as an exception, so an exception and IsValid being false are
        /// separate outcomes.
        /// </summary>
        [DispId(1610743834), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void IsTransformationValid([In] CSPointConstants InputPointType, [In] int InputSpaceID, [In] CSPointConstants OutputPointType, [In] int OutputSpaceID, out bool IsValid);
        /// <summary>
        /// Count and the array are passed separately. Points is passed by reference in both
        /// directions, so after the call the caller's variable holds whatever array the COM object
        /// leaves there.
        /// </summary>
        [DispId(1610743835), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void TransformPoints([In] CSPointConstants InputPointType, [In] int InputSpaceID, [In] CSPointConstants OutputPointType, [In] int OutputSpaceID, [In] int Count, [In, Out] ref Array Points);
        /// <summary>
        /// X, Y and Z are in/out, so the transformed values overwrite the caller's variables; pass
        /// copies if the originals are still needed.
        /// </summary>
        [DispId(1610743836), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void TransformPoint([In] CSPointConstants InputPointType, [In] int InputSpaceID, [In] CSPointConstants OutputPointType, [In] int OutputSpaceID, [In, Out] ref double X, [In, Out] ref double Y, [In, Out] ref double Z);
        /// <summary>
        /// This is a read/write BSTR setting. Late-bound callers reach it only through this DispId,
        /// so the DispId must stay exactly as written.
        /// </summary>
        [DispId(1610809344)]
        string UserSuppliedConfigurationParameters { [DispId(1610809344), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] [return: MarshalAs(UnmanagedType.BStr)] get; [DispId(1610809344), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] [param: In, MarshalAs(UnmanagedType.BStr)] set; }
    }
}
