/*
 * Sink object handed to the connection point: each native Panned call is forwarded to the stored
 * delegate, skipped when none is set, and m_dwCookie keeps the Advise cookie needed for Unadvise.
 */
namespace Pelrenor.GeoMedia.GMService
{
    using System.Runtime.InteropServices;

    [ClassInterface(ClassInterfaceType.None)]
    public sealed class __AutoPanService_SinkHelper : __AutoPanService
    {
        public __AutoPanService_PannedEventHandler m_PannedDelegate;
        public int m_dwCookie;

        internal __AutoPanService_SinkHelper()
        {
            this.m_dwCookie = 0;
            this.m_PannedDelegate = null;
        }

        public void Panned(ref object Origin, int WindowX, int WindowY)
        {
            if (this.m_PannedDelegate != null)
            {
                this.m_PannedDelegate(ref Origin, WindowX, WindowY);
            }
        }
    }
}
