/*
 * Declares the COM dual interface for a recordset. Position flags, the record count, bookmarks and
 * the edit state are read as properties, while navigation, row fetching and edits are calls
 * forwarded to the COM object. Fields come through GFields, which is also the default member.
 * Members take vtable slots in the order they are declared, so the bookmark accessor pair and
 * every other member must keep its position.
 */
namespace Pelrenor.GeoMedia.PDBPipe {
using System;
using System.Runtime.InteropServices;
using System.Runtime.CompilerServices;
using System.Reflection;

[ComImport]
[Guid("BCBD18C0-72D2-11CF-8357-08003601E5F9")]
[TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable)]
[DefaultMember("GFields")]
public interface GRecordset
{
    [DispId(0)]
        GFields GFields
    {
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(0)]
            get;
    }

    [DispId(1610743809)]
        bool BOF
    {
        [DispId(1610743809)]
            get; 
    }

    /// <summary>
    /// Bookmark is declared as a get and set method pair sharing one DispId rather than as a
    /// property, so that the setter can take the array by reference. System.Array marshals as a
    /// SAFEARRAY.
    /// </summary>
    [SpecialName]
    [DispId(1610743810)]
    System.Array get_Bookmark();
    [SpecialName]
    [DispId(1610743810)]
    void set_Bookmark(
        [In]
            ref System.Array ppsach);


    [DispId(1610743812)]
        bool Bookmarkable
    {
        [DispId(1610743812)]
            get; 
    }

    [DispId(1610743813)]
        short EditMode
    {
        [DispId(1610743813)]
            get; 
    }

    [DispId(1610743814)]
        bool EOF
    {
        [DispId(1610743814)]
            get; 
    }

    /// <summary>
    /// LastModified is returned as a SAFEARRAY marshaled to System.Array, the same form the
    /// bookmark accessors use.
    /// </summary>
    [DispId(1610743815)]
        System.Array LastModified
    {
        [DispId(1610743815)]
            get; 
    }

    [DispId(1610743816)]
        string Name
    {
        [return: MarshalAs(UnmanagedType.BStr)]
        [DispId(1610743816)]
            get; 
    }

    [DispId(1610743817)]
        int RecordCount
    {
        [DispId(1610743817)]
            get; 
    }

    [DispId(1610743818)]
        short Type
    {
        [DispId(1610743818)]
            get; 
    }

    [DispId(1610743819)]
        bool Updatable
    {
        [DispId(1610743819)]
            get; 
    }

    [DispId(1610743820)]
    void AddNew();

    [DispId(1610743821)]
    void CancelUpdate();

    [DispId(1610743822)]
    void Close();

    [DispId(1610743823)]
    void Delete();

    [DispId(1610743824)]
    void Edit();

    [return: MarshalAs(UnmanagedType.IDispatch)]
    [DispId(1610743825)]
    object GetExtension(
        [In, 
            MarshalAs(UnmanagedType.BStr)] string Name);

    /// <summary>
    /// Both the row argument and the result are VARIANTs, so the caller receives a plain object and
    /// must cast it.
    /// </summary>
    [return: MarshalAs(UnmanagedType.Struct)]
    [DispId(1610743826)]
    object GetRows(
        [In, 
            MarshalAs(UnmanagedType.Struct)] object Rows);

    /// <summary>
    /// Rows is a plain int and StartBookmark is an optional VARIANT, so a C# call can pass only the
    /// row count.
    /// </summary>
    [DispId(1610743827)]
    void Move(
        [In]
            int Rows,
        [In, Optional, MarshalAs(UnmanagedType.Struct)] object StartBookmark);

    [DispId(1610743828)]
    void MoveFirst();

    [DispId(1610743829)]
    void MoveLast();

    [DispId(1610743830)]
    void MoveNext();

    [DispId(1610743831)]
    void MovePrevious();

    [DispId(1610743832)]
    void Update();
	
}

}
