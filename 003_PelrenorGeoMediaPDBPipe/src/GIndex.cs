/*
 * Declares the COM dual interface for an index: its field collection, four boolean flags and a
 * name are properties, and new fields come from a factory method. Every call goes through the COM
 * object behind the IID in the Guid attribute. The CLR builds the vtable from the order in which
 * members are declared, so members must not be reordered or inserted between others.
 */
namespace Pelrenor.GeoMedia.PDBPipe {
using System;
using System.Runtime.InteropServices;
using System.Reflection;

[ComImport]
[Guid("2FA9E2D0-76A7-11CF-8357-08003601E5F9")]
[TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable)]
[DefaultMember("GFields")]
public interface GIndex
{

    /// <summary>
    /// DispId 0, together with DefaultMember, makes GFields the value a late-bound caller gets when
    /// it uses the index object itself as a value.
    /// </summary>
    [DispId(0)]
        GFields GFields
    {
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(0)]
            get;
    }

    [DispId(1610743809)]
        bool IgnoreNulls
    {
        [DispId(1610743809)]
            get;
        [param: In()]
        [DispId(1610743809)]
            set;
    }

    [DispId(1610743811)]
        string Name
    {
        [return: MarshalAs(UnmanagedType.BStr)]
        [DispId(1610743811)]
            get;
        [param: In()]
        [param: MarshalAs(UnmanagedType.BStr)]
        [DispId(1610743811)]
            set;
    }

    [DispId(1610743813)]
        bool Primary
    {
        [DispId(1610743813)]
            get;
        [param: In()]
        [DispId(1610743813)]
            set;
    }

    [DispId(1610743815)]
        bool Required
    {
        [DispId(1610743815)]
            get;
        [param: In()]
        [DispId(1610743815)]
            set;
    }

    [DispId(1610743817)]
        bool Unique
    {
        [DispId(1610743817)]
            get;

        [param: In()]
        [DispId(1610743817)]
            set;
    }

    /// <summary>
    /// All three parameters are optional VARIANTs, so a C# caller can leave any of them out and a
    /// missing-argument VARIANT is passed instead.
    /// </summary>
    [return: MarshalAs(UnmanagedType.Interface)]
    [DispId(1610743819)]
    GField CreateField([In, Optional, MarshalAs(UnmanagedType.Struct)] object Name, 
            [In, Optional, MarshalAs(UnmanagedType.Struct)] object Type, 
            [In, Optional, MarshalAs(UnmanagedType.Struct)] object Size);
}


}
