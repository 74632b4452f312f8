// Stand-in declaration of GeoMedia's GCHELPERSLib type library, holding only the types and members
// that the project's files name (012 GMService's GeocodingDirectoryService uses both interfaces).
namespace Pelrenor.GeoMedia.GCHELPERSLib
{
    using System.Runtime.InteropServices;

    [ComImport]
    [Guid("A27C76EB-339C-4F9D-9761-53B9F6FAFEA1")]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    [TypeLibType(TypeLibTypeFlags.FDispatchable)]
    public interface AddressDefinition
    {
    }

    [ComImport]
    [Guid("C4B7FBDA-93E7-4DB2-85AB-C162D9370F94")]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    [TypeLibType(TypeLibTypeFlags.FDispatchable)]
    public interface AddressTransformation
    {
    }
}
