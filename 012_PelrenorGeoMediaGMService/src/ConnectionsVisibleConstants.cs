/*
 * Restricted COM enumeration; no member is zero, so a default-initialized value matches neither
 * named constant.
 */
namespace Pelrenor.GeoMedia.GMService
{
    using System;
    using System.Runtime.InteropServices;

    [Guid("3ECB9BF4-D2AE-4864-A627-57DEC3B8A7CB"), TypeLibType(TypeLibTypeFlags.FRestricted)]
    public enum ConnectionsVisibleConstants
    {
        gmcvReadOnly = 1,
        gmcvReadWrite = 2
    }
}
