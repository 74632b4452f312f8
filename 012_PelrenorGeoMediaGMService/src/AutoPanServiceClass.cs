/*
 * Imports a creatable COM class by its class GUID; its three methods forward to the native object,
 * and its events arrive through the outgoing interface named in ComSourceInterfaces, which
 * __AutoPanService_EventProvider connects to managed handlers.
 */
namespace Pelrenor.GeoMedia.GMService
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [Guid("74389327-A25F-11D1-B8AA-00609738317A"), ClassInterface(ClassInterfaceType.None), ComSourceInterfaces("Pelrenor.GeoMedia.GMService.__AutoPanService\0\0"), ComImport, TypeLibType(TypeLibTypeFlags.FCanCreate)]
    public class AutoPanServiceClass : _AutoPanService, AutoPanService, __AutoPanService_Event
    {
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030007)]
        public virtual extern void AutoPan([In] int WindowX, [In] int WindowY);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030008)]
        public virtual extern void DisplayAutoPanZone([In] bool DisplayToggle);
        /// <summary>
        /// Hidden from type-library browsing, yet still an ordinary call into the native object.
        /// </summary>
        [DispId(0x6003000a), MethodImpl(MethodImplOptions.InternalCall), TypeLibFunc(TypeLibFuncFlags.FHidden)]
        public virtual extern void TimerExpired();
    }
}
