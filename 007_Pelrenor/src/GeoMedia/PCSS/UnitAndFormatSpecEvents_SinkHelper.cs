/*
 * Receives Change calls from the COM event source and forwards each one to the stored delegate;
 * the event provider fills in the delegate and the Advise cookie.
 */
#pragma warning disable 1591

namespace Pelrenor.GeoMedia.PCSS
{
    [global::System.Runtime.InteropServices.ClassInterface(global::System.Runtime.InteropServices.ClassInterfaceType.None)]
    [global::System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.StyleCop.CSharp.NamingRules", "SA1313:ParameterNamesMustBeginWithLowerCaseLetter", Justification = "Reviewed.")]
    public sealed class UnitAndFormatSpecEvents_SinkHelper
        : global::Pelrenor.GeoMedia.PCSS.UnitAndFormatSpecEvents
    {
        public UnitAndFormatSpecEvents_ChangeEventHandler m_ChangeDelegate;

        public int m_dwCookie;

        internal UnitAndFormatSpecEvents_SinkHelper()
        {
            m_dwCookie = 0;
            m_ChangeDelegate = null;
        }

        /// <summary>
        /// Does nothing when no delegate is set, so a call on a sink whose handler was never
        /// assigned is ignored.
        /// </summary>
        public void Change()
        {
            if (m_ChangeDelegate != null)
            {
                m_ChangeDelegate();
                return;
            }
        }
    }
}
