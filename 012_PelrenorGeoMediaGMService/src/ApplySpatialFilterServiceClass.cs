/*
 * Imports a creatable COM class by its class GUID, so constructing it creates the native object,
 * and Execute, its one member, is forwarded straight to that object.
 */
namespace Pelrenor.GeoMedia.GMService
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [Guid("BE92A763-4F35-4A77-87C5-5731632A92BE"), ComImport, TypeLibType(TypeLibTypeFlags.FCanCreate), ClassInterface(ClassInterfaceType.None)]
    public class ApplySpatialFilterServiceClass : _ApplySpatialFilterService, ApplySpatialFilterService
    {
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030004)]
        public virtual extern void Execute();
    }
}
