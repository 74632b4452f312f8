/*
 * Names two context values: 0 for the default context and 1 for a view.
 */
namespace Pelrenor.GeoMedia.PDBPipe {
using System;
using System.Runtime.InteropServices;

[Guid("0971348D-9D72-11D5-9283-0000E22B9EF0")]
[TypeLibType(TypeLibTypeFlags.FHidden)]
public enum GMContextConstants
{
    gmfadContextDefault = 0x00000000,
    gmfadContextView = 0x00000001,
}

}
