/*
 * Restricted COM enumeration of five values, 0 through 4, declared out of numeric order, so member
 * position does not match value.
 */
namespace Pelrenor.GeoMedia.GMService
{
    using System;
    using System.Runtime.InteropServices;

    [TypeLibType(TypeLibTypeFlags.FRestricted), Guid("6AB0A6B2-F5FE-4018-AD90-E886EE0B30CD")]
    public enum FTS_QueueTypes
    {
        GM_FTS_DYNAMIC_QUEUE = 2,
        GM_FTS_FEATURE_QUEUE = 0,
        GM_FTS_QUERY_QUEUE = 1,
        GM_FTS_STATIC_QUEUE = 3,
        GM_FTS_SUBQUEUE = 4
    }
}
