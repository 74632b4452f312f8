/*
 * Imports a creatable COM class with one property, Application, carried as an IDispatch object,
 * and one method, Populate, that takes a control object; every call is forwarded to the native
 * object.
 */
namespace Pelrenor.GeoMedia.GMService
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [Guid("A64EE0E2-380D-4530-A468-E6E6EE33B9ED"), ClassInterface(ClassInterfaceType.None), ComImport, TypeLibType(TypeLibTypeFlags.FCanCreate)]
    public class FeatureTreeviewServiceClass : _FeatureTreeviewService, FeatureTreeviewService
    {
        [return: MarshalAs(UnmanagedType.IDispatch)]
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x68030003)]
        public virtual extern object get_Application();
        [DispId(0x68030003), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void set_Application([MarshalAs(UnmanagedType.IDispatch), Out, In] ref object p0);
        /// <summary>
        /// oControl is passed In and Out, so the native side may replace the caller's reference.
        /// </summary>
        [DispId(0x60030004), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void Populate([MarshalAs(UnmanagedType.IDispatch), Out, In] ref object oControl);
    }
}
