/*
 * Declares the COM interface for a collection of legends that can be appended to, removed from,
 * and enumerated with foreach.
 */
using System;
using System.Runtime.InteropServices;
using System.Collections;


namespace Pelrenor.GeoMedia.PView
{
    /// <summary>
    /// Interface to  <see cref="Legends">Legends</see> collection. Supports enumeration.
    /// </summary>
    [Guid("440A15E1-BA5B-11cf-BEFF-08003601E3E7"), ComImport]
	[TypeLibType((short)4304)]
    public interface _DGMLegends : IEnumerable
    {
        [DispId(1610743810)]

        void Append([MarshalAs(UnmanagedType.Interface), In] Legend Legend);

        /// <summary>
        /// The index is a VARIANT, so which index types are accepted is up to the COM object, and
        /// the result comes back as a typed Legend.
        /// </summary>
        [DispId(1610743811)]
        [return: MarshalAs(UnmanagedType.Interface)]

        Legend Remove([MarshalAs(UnmanagedType.Struct), In] object index);

        /// <summary>
        /// This member uses the COM enumeration dispatch ID -4 and a custom marshaler that wraps
        /// the COM enumerator as a .NET IEnumerator.
        /// </summary>
        [TypeLibFunc((short)64)]
        [System.Runtime.InteropServices.DispId(-4)]

        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        new System.Collections.IEnumerator GetEnumerator();
    }

}
