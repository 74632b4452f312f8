/*
 * Declares the COM collection of indexes. Items are reached through an indexer that takes a
 * VARIANT key and are counted as a 16-bit short. Entries are added with Append, removed by name
 * with Delete, and enumerated through the COM enumerator.
 */
namespace Pelrenor.GeoMedia.PDBPipe {
using System;
using System.Runtime.InteropServices;
using System.Collections;

[ComImport]
[Guid("12C00EE0-76B4-11CF-8357-08003601E5F9")]
[TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable)]
public interface GIndexes : _IGDynaCollection
{
    [DispId(0)]
    GIndex this[
        [In, 
            MarshalAs(UnmanagedType.Struct)] object index]
        {
            [return: MarshalAs(UnmanagedType.Interface)]
            [DispId(0)]
            get;
        }

    [DispId(1610743808)]
        short Count
    {
        [DispId(1610743808)]
            get;
    }

    /// <summary>
    /// DispId -4 is the standard enumerator slot, and the custom marshaler wraps the returned
    /// IEnumVARIANT as an IEnumerator so that foreach works.
    /// </summary>
    [DispId(-4)]
    [TypeLibFunc(TypeLibFuncFlags.FHidden)]
    [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType=
             "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        new IEnumerator GetEnumerator();

    /// <summary>
    /// Append marshals its argument as IDispatch, so any object COM can hand over as a dispatch
    /// interface is accepted here.
    /// </summary>
    [DispId(1610809344)]
    void Append(
            [In,
                MarshalAs(UnmanagedType.IDispatch)] object Object);
	
    [DispId(1610809345)]
    void Delete(
        [In,
            MarshalAs(UnmanagedType.BStr)] string Name);
}


}
