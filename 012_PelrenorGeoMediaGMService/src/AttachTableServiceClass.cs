/*
 * Imports a creatable COM class by its class GUID; constructing it creates the native object, and
 * Execute is forwarded to that object unchanged.
 */
namespace Pelrenor.GeoMedia.GMService
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [Guid("11FA0230-F351-11D2-800E-00104B62BC40"), TypeLibType(TypeLibTypeFlags.FCanCreate), ClassInterface(ClassInterfaceType.None), ComImport]
    public class AttachTableServiceClass : _AttachTableService, AttachTableService
    {
        [DispId(0x60030009), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void Execute();
    }
}
