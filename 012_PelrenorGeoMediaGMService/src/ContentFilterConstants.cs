/*
 * Restricted COM enumeration whose members each take a separate bit (1, 2, 4, 8, 0x10), so they
 * can be OR-combined without overlap.
 */
namespace Pelrenor.GeoMedia.GMService
{
    using System;
    using System.Runtime.InteropServices;

    [TypeLibType(TypeLibTypeFlags.FRestricted), Guid("F1621716-9412-4F96-9B9E-A2386C4E68D5")]
    public enum ContentFilterConstants
    {
        gmcfCategoriesHideEmptyCategories = 2,
        gmcfCategoriesHideQuery = 1,
        gmcfQueriesHideEmpty = 8,
        gmcfReferenceFeaturesHideEmpty = 4,
        gmcfSelectSetHideEmpty = 0x10
    }
}
