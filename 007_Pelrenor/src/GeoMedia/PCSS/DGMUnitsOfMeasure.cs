/*
 * Declares a dispatch-only COM interface for converting values between units and managing
 * user-defined units. Integer unit IDs, obtained from GetUnitID or GetUnitIDs, are what
 * ConvertUnitToUnit, GetUnitName and DeleteUserDefinedUnit take. Because the interface is
 * IDispatch-only, every call is made by DispId through Invoke, so the DispIds, not the declaration
 * order, must match the COM object.
 */
namespace Pelrenor.GeoMedia.PCSS
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ComImport, InterfaceType(ComInterfaceType.InterfaceIsIDispatch), TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable), Guid("D009AF71-DCC2-11CE-AF56-08003601E529")]
    public interface DGMUnitsOfMeasure
    {
        /// <summary>
        /// AddUserDefinedUnit, DeleteUserDefinedUnit and LoadUserDefinedUnits all take the AppName
        /// and AppVersionStr pair alongside their own arguments.
        /// </summary>
        [DispId(100), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        int AddUserDefinedUnit([In] UnitTypeConstants UnitType, [MarshalAs(UnmanagedType.BStr), In] string UnitName, [In] double NumCompBaseUnits, [In] double UnitOffset, [MarshalAs(UnmanagedType.BStr), In] string AppName, [MarshalAs(UnmanagedType.BStr), In] string AppVersionStr);
        /// <summary>
        /// ValueIn is converted from UnitIDFrom to UnitIDTo within the unit type given by UnitType,
        /// and the result comes back as the return value.
        /// </summary>
        [PreserveSig, DispId(0x65), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        double ConvertUnitToUnit([In] UnitTypeConstants UnitType, [In] double ValueIn, [In] int UnitIDFrom, [In] int UnitIDTo);
        [PreserveSig, MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x66)]
        void DeleteUserDefinedUnit([In] UnitTypeConstants UnitType, [In] int UnitID, [MarshalAs(UnmanagedType.BStr), In] string AppName, [In, MarshalAs(UnmanagedType.BStr)] string AppVersionStr);
        [PreserveSig, MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x67)]
        int GetCompBaseUnit([In] UnitTypeConstants UnitType);
        /// <summary>
        /// Filter and CaseFlag are Optional object parameters sent as VARIANTs, so callers may
        /// leave them out and the COM object decides how a given or absent value affects the
        /// result.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x68), PreserveSig]
        [return: MarshalAs(UnmanagedType.Interface)]
        UnitIDs GetUnitIDs([In] UnitTypeConstants UnitType, [Optional, In, MarshalAs(UnmanagedType.Struct)] object Filter);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x69), PreserveSig]
        int GetUnitID([In] UnitTypeConstants UnitType, [In, MarshalAs(UnmanagedType.BStr)] string UnitName, [Optional, MarshalAs(UnmanagedType.Struct), In] object CaseFlag);
        /// <summary>
        /// GetUnitName takes only an ID and no UnitType, unlike GetUnitID, which needs both.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig, DispId(0x6a)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string GetUnitName([In] int UnitID);
        [DispId(0x6b), PreserveSig, MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void LoadUserDefinedUnits([In, MarshalAs(UnmanagedType.BStr)] string AppName, [MarshalAs(UnmanagedType.BStr), In] string AppVersionStr);
    }
}
