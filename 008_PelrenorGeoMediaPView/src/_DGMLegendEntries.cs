/*
 * Declares the COM interface for a collection of legend entries, so .NET code can add, reposition,
 * remove, count, index and enumerate entries. Every call goes through COM interop, using the
 * dispatch IDs and marshaling set on each member.
 */
using System;
using System.Runtime.InteropServices;
using System.Collections;

namespace Pelrenor.GeoMedia.PView
{
    /// <summary>
    /// Interface to the <see cref="LegendEntries">LegendEntries</see> collection.
    /// Supports enumeration.
    /// </summary>
    [Guid("45BC1730-92F0-11cf-BED2-08003601E3E7"), ComImport]
	[TypeLibType((short)4304)]
    public interface _DGMLegendEntries : IEnumerable
    {
        /// <summary>
        /// The entry travels as an IDispatch pointer, and both position arguments are optional
        /// VARIANTs, so either can be left out.
        /// </summary>
        [DispId(1610743810)]

        void Append([MarshalAs(UnmanagedType.IDispatch), In] object LegendEntry, [MarshalAs(UnmanagedType.Struct), In, Optional] object BeforeIndex, [MarshalAs(UnmanagedType.Struct), In, Optional] object AfterIndex);

        [DispId(1610743811)]

        void Move([MarshalAs(UnmanagedType.IDispatch), In] object LegendEntry, [MarshalAs(UnmanagedType.Struct), In, Optional] object BeforeIndex, [MarshalAs(UnmanagedType.Struct), In, Optional] object AfterIndex);

        [DispId(1610743812)]

        [return: MarshalAs(UnmanagedType.IDispatch)]
        object Remove([MarshalAs(UnmanagedType.Struct), In] object index);

        /// <summary>
        /// Dispatch ID -4 is the one COM reserves for enumeration, and the custom marshaler wraps
        /// the returned COM enumerator as a .NET IEnumerator, which is what lets foreach walk the
        /// collection.
        /// </summary>
        [TypeLibFunc((short)64)]
        [System.Runtime.InteropServices.DispId(-4)]

        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        new System.Collections.IEnumerator GetEnumerator();

        [DispId(1610743808)]
        int Count { get; }

        /// <summary>
        /// Dispatch ID 0 makes this indexer the default member, and because index is a VARIANT this
        /// declaration does not restrict it to int.
        /// </summary>
        [DispId(0)]
        object this[[In, MarshalAs(UnmanagedType.Struct)] object index] { [return: MarshalAs(UnmanagedType.IDispatch)] get; }
    }

}
