/*
 * Declares the COM dual interface for a table definition. It exposes the table's fields and
 * indexes as collections, creation and update times as VARIANTs, and a writable name, a record
 * count and an updatable flag. Factories build fields and indexes, and an extension can be looked
 * up by name. The indexes collection returned here is the GIndexes interface, whose Append takes
 * IDispatch objects.
 */
namespace Pelrenor.GeoMedia.PDBPipe {
using System;
using System.Runtime.InteropServices;
using System.Reflection;

[ComImport]
[Guid("9C76DF90-76A1-11CF-8357-08003601E5F9")]
[TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable)]
[DefaultMember("GFields")]
public interface GTableDef
{
    [DispId(0)]
        GFields GFields
    {
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(0)]
            get;
    }

    [DispId(1610743809)]
        GIndexes GIndexes
    {
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610743809)]
            get;
    }

    /// <summary>
    /// DateCreated and LastUpdated come back as VARIANT objects, so callers must check or convert
    /// the held type before using them.
    /// </summary>
    [DispId(1610743810)]
        object DateCreated
    {
        [return: MarshalAs(UnmanagedType.Struct)]
        [DispId(1610743810)]
            get;
    }

    [DispId(1610743811)]
        object LastUpdated
    {
        [return: MarshalAs(UnmanagedType.Struct)]
        [DispId(1610743811)]
            get;
    }

    [DispId(1610743812)]
        string Name
    {
        [return: MarshalAs(UnmanagedType.BStr)]
        [DispId(1610743812)]
            get;
        [param: In()]
        [param: MarshalAs(UnmanagedType.BStr)]
        [DispId(1610743812)]
            set;
    }

    [DispId(1610743814)]
        int RecordCount
    {
        [DispId(1610743814)]
            get; 
    }

    [DispId(1610743815)]
        bool Updatable
    {
        [DispId(1610743815)]
            get;
    }

    [return: MarshalAs(UnmanagedType.Interface)]
    [DispId(1610743816)]
    GField CreateField([In, Optional, MarshalAs(UnmanagedType.Struct)] object Name, 
            [In, Optional, MarshalAs(UnmanagedType.Struct)] object Type, 
            [In, Optional, MarshalAs(UnmanagedType.Struct)] object Size);

    /// <summary>
    /// The name is an optional VARIANT, so CreateIndex can be called with no arguments from C#.
    /// </summary>
    [return: MarshalAs(UnmanagedType.Interface)]
    [DispId(1610743817)]
    GIndex CreateIndex(
            [In, Optional, MarshalAs(UnmanagedType.Struct)] object Name);

    /// <summary>
    /// The extension comes back as an IDispatch marshaled to object, so it is used late-bound or
    /// cast to a known COM interface.
    /// </summary>
    [return: MarshalAs(UnmanagedType.IDispatch)]
    [DispId(1610743818)]
    object GetExtension(
        [In, 
            MarshalAs(UnmanagedType.BStr)] string Name);
}


}
