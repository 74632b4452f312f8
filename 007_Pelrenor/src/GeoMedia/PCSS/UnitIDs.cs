/*
 * Describes a dispatch-only COM collection of integer unit IDs. It offers a count, indexed access
 * and enumeration, plus two hidden write-only properties, _UnitType and _Filter, that are set on
 * the collection.
 */
#pragma warning disable 1591

namespace Pelrenor.GeoMedia.PCSS
{

    using System;
    using System.Reflection;
    using System.Runtime.InteropServices;
    using System.Collections;

    [ComImport()]
    [Guid("116F4081-E3D7-11CF-AF86-08003601E529")]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    [TypeLibType(((short)(TypeLibTypeFlags.FDispatchable | TypeLibTypeFlags.FNonExtensible)))]
    [DefaultMember("Item")]
    public interface UnitIDs
    {

        [DispId(1)]
        int Count
        {
            [DispId(1)]
            [PreserveSig]
            get;
        }

        [DispId(2)]
        UnitTypeConstants _UnitType
        {
            [DispId(2)]
            [PreserveSig]
            [TypeLibFunc(((short)(TypeLibFuncFlags.FHidden)))]
            [param: In()]
            set;
        }

        /// <summary>
        /// DispId 0 makes Item the default member, so an indexer-style call through IDispatch
        /// reaches it.
        /// </summary>
        [DispId(0)]
        [PreserveSig]
        int Item([In()] int index);

        /// <summary>
        /// DispId -4 is the standard new-enumerator ID, and the custom marshaler wraps the returned
        /// IEnumVARIANT as an IEnumerator so that foreach can walk the IDs.
        /// </summary>
        [DispId(-4)]
        [PreserveSig]
        [TypeLibFunc(((short)(TypeLibFuncFlags.FHidden)))]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        System.Collections.IEnumerator GetEnumerator();

        /// <summary>
        /// This property is write-only, and MarshalAs Struct sends the object across as a VARIANT.
        /// </summary>
        [DispId(3)]
        object _Filter
        {
            [DispId(3)]
            [PreserveSig]
            [TypeLibFunc(((short)(TypeLibFuncFlags.FHidden)))]
            [param: In()]
            [param: MarshalAs(UnmanagedType.Struct)]
            set;
        }
    }
}
