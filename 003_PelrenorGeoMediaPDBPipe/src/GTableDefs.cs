/*
 * Declares the COM collection of table definitions, with the same shape as the index collection: a
 * VARIANT-keyed indexer, a short Count, a marshaled enumerator, an Append that takes IDispatch and
 * a Delete that takes a BSTR name.
 */
namespace Pelrenor.GeoMedia.PDBPipe {
using System;
using System.Runtime.InteropServices;
using System.Collections;

[ComImport]
[Guid("E81F5E20-7126-11CF-8357-08003601E5F9")]
[TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable)]
public interface GTableDefs : _IGDynaCollection
{
    [DispId(0)]
    GTableDef this[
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

    [DispId(-4)]
    [TypeLibFunc(TypeLibFuncFlags.FHidden)]
    [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType=
              "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        new IEnumerator GetEnumerator();

    /// <summary>
    /// Append and Delete are asymmetric: Append takes the whole object as IDispatch, while Delete
    /// identifies the entry only by its BSTR name.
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
