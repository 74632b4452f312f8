/*
 * Declares the COM recordset collection, whose only member is its enumerator. DispId -4 marks that
 * member as the enumerator, and the custom marshaler turns the IEnumVARIANT into an IEnumerator
 * for foreach.
 */
namespace Pelrenor.GeoMedia.PDBPipe {
using System;
using System.Runtime.InteropServices;
using System.Collections;

[ComImport]
[Guid("6CF50B40-7126-11CF-8357-08003601E5F9")]
[TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable)]
public interface GRecordsets : _IGCollection
{	
    [TypeLibFunc(TypeLibFuncFlags.FHidden)]
    [DispId(-4)]
    [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType=
        "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        new IEnumerator GetEnumerator();

}
}
