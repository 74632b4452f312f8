/*
 * Sink registered with the connection point for ErrOccured: each native call is passed to the
 * stored delegate if one is set, and isSent, passed by reference, lets the handler send a value
 * back to the event source.
 */
namespace Pelrenor.GeoMedia.GMService
{
    using System.Runtime.InteropServices;

    [ClassInterface(ClassInterfaceType.None)]
    public sealed class __GeocodingDirectoryService_SinkHelper : __GeocodingDirectoryService
    {
        public __GeocodingDirectoryService_ErrOccuredEventHandler m_ErrOccuredDelegate;
        public int m_dwCookie;

        internal __GeocodingDirectoryService_SinkHelper()
        {
            this.m_dwCookie = 0;
            this.m_ErrOccuredDelegate = null;
        }

        public void ErrOccured(int errNum, string Description, string Source, ref bool isSent)
        {
            if (this.m_ErrOccuredDelegate != null)
            {
                this.m_ErrOccuredDelegate(errNum, Description, Source, ref isSent);
            }
        }
    }
}
