/*
 * Declares a creatable COM class that holds recordsets: new creates the COM object under the Guid,
 * and the extern methods forward to it. Append takes a GRecordset interface, Remove takes a
 * VARIANT key, and enumeration is marshaled from IEnumVARIANT. Events come from the
 * _GMRecordsetsEvents source interface.
 */
namespace Pelrenor.GeoMedia.PDBPipe {
using System;
using System.Runtime.InteropServices;
using System.Runtime.CompilerServices;
using System.Collections;

[ComImport]
[Guid("0971342E-9D72-11D5-9283-0000E22B9EF0")]
[ClassInterface(ClassInterfaceType.None)]
[ComSourceInterfaces(typeof(_GMRecordsetsEvents))]
[TypeLibType(TypeLibTypeFlags.FCanCreate)]
public class GMRecordsetsClass : _GMRecordsets, GMRecordsets, _GMRecordsetsEvents_Event
{
    [MethodImpl(MethodImplOptions.InternalCall)]
    [TypeLibFunc(TypeLibFuncFlags.FHidden)]
    [DispId(-4)]
    [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType=
            "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
    public virtual extern IEnumerator GetEnumerator();


    /// <summary>
    /// Unlike Remove, which takes a VARIANT, Append receives a typed GRecordset interface pointer.
    /// </summary>
    [MethodImpl(MethodImplOptions.InternalCall)]
    [DispId(3)]
    public virtual extern void Append(
        [In,
            MarshalAs(UnmanagedType.Interface)] GRecordset pObject);

    [MethodImpl(MethodImplOptions.InternalCall)]
    [DispId(4)]
    public virtual extern void Remove(
        [In,
            MarshalAs(UnmanagedType.Struct)] object vIndex);
}	
}
