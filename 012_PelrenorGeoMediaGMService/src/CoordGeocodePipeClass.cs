/*
 * Imports a creatable COM class and exposes its properties as paired get_ and set_ methods that
 * share one DispId per property: a coordinate system, an input recordset, input field names for
 * the first coordinate, second coordinate and height, and output field names for geometry and
 * status. Every member, including the hidden ones that come with IFieldProviderCallback, is an
 * extern call forwarded to the native object, so no managed logic runs in between. Any required
 * ordering of calls is therefore set by the native class, not by this code.
 */
namespace Pelrenor.GeoMedia.GMService
{
    using Pelrenor.GeoMedia.PCSS;
    using Pelrenor.GeoMedia.PClient;
    using Pelrenor.GeoMedia.PDBPipe;
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [Guid("A6948F29-E6BA-11D2-A077-0800368EFF02"), TypeLibType(TypeLibTypeFlags.FCanCreate), ComImport, ClassInterface(ClassInterfaceType.None)]
    public class CoordGeocodePipeClass : _CoordGeocodePipe, CoordGeocodePipe, Pelrenor.GeoMedia.PDBPipe.IFieldProviderCallback
    {
        /// <summary>
        /// Reserves vtable slots that have no managed member, so each later method keeps its
        /// position in the COM interface layout; it must stay in place for the calls below to reach
        /// the right entries.
        /// </summary>
        [SpecialName] public virtual extern void _VtblGap7_3();
        /// <summary>
        /// A property's getter and setter share one DispId (here 0x68030007 for CoordSystem), which
        /// is how late-bound IDispatch callers address the property as a whole.
        /// </summary>
        [DispId(0x68030007), MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern CoordSystem get_CoordSystem();
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(0x68030006), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern GRecordset get_InputRecordset();
        /// <summary>
        /// Field names cross the boundary as BSTR strings, and each get_ method returns them as a
        /// managed string.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x68030005)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_InputFirstCoordFieldName();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x68030004)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_InputSecondCoordFieldName();
        [return: MarshalAs(UnmanagedType.BStr)]
        [DispId(0x68030003), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern string get_InputHeightFieldName();
        [DispId(0x68030002), MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_OutputGeometryFieldName();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x68030001)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_OutputStatusFieldName();
        /// <summary>
        /// Setters take their value by reference with In and Out, so the argument is sent to the
        /// native object and any value it writes back replaces the caller's variable.
        /// </summary>
        [DispId(0x68030007), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void set_CoordSystem([MarshalAs(UnmanagedType.Interface), Out, In] ref CoordSystem p0);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x68030006)]
        public virtual extern void set_InputRecordset([Out, In, MarshalAs(UnmanagedType.Interface)] ref GRecordset p0);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x68030005)]
        public virtual extern void set_InputFirstCoordFieldName([Out, MarshalAs(UnmanagedType.BStr), In] ref string p0);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x68030004)]
        public virtual extern void set_InputSecondCoordFieldName([Out, In, MarshalAs(UnmanagedType.BStr)] ref string p0);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x68030003)]
        public virtual extern void set_InputHeightFieldName([Out, MarshalAs(UnmanagedType.BStr), In] ref string p0);
        [DispId(0x68030002), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void set_OutputGeometryFieldName([Out, MarshalAs(UnmanagedType.BStr), In] ref string p0);
        [DispId(0x68030001), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void set_OutputStatusFieldName([MarshalAs(UnmanagedType.BStr), In, Out] ref string p0);
        /// <summary>
        /// The hidden members from here on are kept out of type-library browsing but remain
        /// ordinary calls into the native object.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), TypeLibFunc(TypeLibFuncFlags.FHidden)]
        public virtual extern void SetupRecordset();
        /// <summary>
        /// Receives a GField as an input-only interface argument; no value is written back to the
        /// caller.
        /// </summary>
        [TypeLibFunc(TypeLibFuncFlags.FHidden), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void PopulateField([MarshalAs(UnmanagedType.Interface), In] GField AddedField);
        [MethodImpl(MethodImplOptions.InternalCall), TypeLibFunc(TypeLibFuncFlags.FHidden)]
        public virtual extern void ValidatePropertySet();
        [MethodImpl(MethodImplOptions.InternalCall), TypeLibFunc(TypeLibFuncFlags.FHidden)]
        public virtual extern void RecordsetClosed();
        [TypeLibFunc(TypeLibFuncFlags.FHidden), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void RecordsetUpdateCalled();
        [TypeLibFunc(TypeLibFuncFlags.FHidden), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void RecordsetLoaded([MarshalAs(UnmanagedType.Interface), In] AddFieldsPipe AddFieldsPipe);
        [MethodImpl(MethodImplOptions.InternalCall), TypeLibFunc(TypeLibFuncFlags.FHidden)]
        public virtual extern void BeginCompletePass();
        [TypeLibFunc(TypeLibFuncFlags.FHidden), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void EndCompletePass();
    }
}
