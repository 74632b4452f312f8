/*
 * Declares a dispatch-only COM interface whose single member, Change, is also its default member,
 * plus a parameterless delegate with the same signature that COM does not see.
 */
#pragma warning disable 1591

namespace Pelrenor.GeoMedia.PCSS
{

    using System;
    using System.Reflection;
    using System.Runtime.InteropServices;

    [ComImport()]
    [Guid("B666885E-05DD-433A-AB83-35F27CE53590")]
    [TypeLibType(((short)(TypeLibTypeFlags.FDispatchable | TypeLibTypeFlags.FNonExtensible)))]
    [DefaultMember("Change")]
    public interface UnitAndFormatSpecEvents
    {

        void Change();
    }

    [ComVisible(false)]
    public delegate void UnitAndFormatSpecEvents_ChangeEventHandler();
}
