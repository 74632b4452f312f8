/*
 * Declares a creatable COM class for a property collection. Constructing it with new makes the
 * runtime create the COM object registered under the Guid, and every extern method forwards to
 * that object. Values are read and written by property name, GMProperty objects are appended or
 * removed, and the COM enumerator lets the class work in foreach.
 */
namespace Pelrenor.GeoMedia.PDBPipe {
using System;
using System.Runtime.InteropServices;
using System.Runtime.CompilerServices;
using System.Collections;

[ComImport]
[Guid("69060C30-C183-11D0-96E2-006097382A0D")]
[ClassInterface(ClassInterfaceType.None)]
[ComSourceInterfaces(typeof(ExtendedPropertySetEvents))]
[TypeLibType(TypeLibTypeFlags.FCanCreate)]
public class GMPropertiesClass : IGMProperties, GMProperties, ExtendedPropertySetEvents_Event, IEnumerable
{
		
    [MethodImpl(MethodImplOptions.InternalCall)]
    [return: MarshalAs(UnmanagedType.Struct)]
    [TypeLibFunc(TypeLibFuncFlags.FHidden)]
    [DispId(1610743808)]
    public virtual extern object GetValue(
        [In,
            MarshalAs(UnmanagedType.BStr)] string PropertyName);


    /// <summary>
    /// Value travels as a VARIANT, so any type a VARIANT can hold can be passed, and the Int32
    /// result is whatever the COM method returns.
    /// </summary>
    [MethodImpl(MethodImplOptions.InternalCall)]
    [TypeLibFunc(TypeLibFuncFlags.FHidden)]
    [DispId(1610743809)]
    public virtual extern System.Int32 SetValue(
        [In,
            MarshalAs(UnmanagedType.BStr)] string PropertyName, 
        [In,
            MarshalAs(UnmanagedType.Struct)] object Value);


    [MethodImpl(MethodImplOptions.InternalCall)]
    [DispId(1610809346)]
    public virtual extern void Append(
        [In,
            MarshalAs(UnmanagedType.Interface)] GMProperty pProperty);

    [MethodImpl(MethodImplOptions.InternalCall)]
    [return: MarshalAs(UnmanagedType.Interface)]
    [DispId(1610809347)]
    public virtual extern GMProperty Remove(
        [In,
            MarshalAs(UnmanagedType.Struct)] object index);

	/// <summary>
	/// The DispId -4 enumerator is marshaled from IEnumVARIANT, which is how the class satisfies
	/// IEnumerable.
	/// </summary>
	[MethodImpl(MethodImplOptions.InternalCall)]
	[TypeLibFunc(TypeLibFuncFlags.FHidden)]
	[DispId(-4)]
	[return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
	public virtual extern IEnumerator GetEnumerator();

}


}
