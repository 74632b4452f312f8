// Stand-in declaration of GeoMedia's PRaster type library, holding only the types and members that
// the project's files name (002 TeldaRio's ImageManager returns a RasterLegendEntry).
namespace Pelrenor.GeoMedia.PRaster
{
    using System.Runtime.InteropServices;

    [ComImport]
    [Guid("34AD307C-D5F0-4628-89F3-7AFFAF179C3A")]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    [TypeLibType(TypeLibTypeFlags.FDispatchable)]
    public interface RasterLegendEntry
    {
    }
}
