/*
 * Acts as the COM-side event sink for the map control and forwards each incoming event to a
 * managed delegate. The event provider fills one delegate field and the cookie on each instance,
 * so an instance relays one event kind and ignores the other two.
 */
namespace TeldaRio
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    using System.Runtime.InteropServices.ComTypes;
    using System.Runtime.Versioning;

    [ClassInterface(ClassInterfaceType.None), TypeLibType(TypeLibTypeFlags.FHidden)]
    public sealed class __geoMapControl_SinkHelper : __geoMapControl
    {
        public __geoMapControl_BoxDrawnEventHandler m_BoxDrawnDelegate;
        public __geoMapControl_MapShowEventHandler m_MapShowDelegate;
        public __geoMapControl_MapEmptyEventHandler m_MapEmptyDelegate;
        /// <summary>
        /// Cookie returned by Advise; it is zero until the provider sets it, and Unadvise needs it
        /// to detach this helper.
        /// </summary>
        public int m_dwCookie;

        public void BoxDrawn()
        {
            // The null check lets a helper registered for another event kind receive this event
            // without effect.
            if (this.m_BoxDrawnDelegate != null)
            {
                this.m_BoxDrawnDelegate();
            }
        }

        public void MapShow()
        {
            if (this.m_MapShowDelegate != null)
            {
                this.m_MapShowDelegate();
            }
        }

        public void MapEmpty()
        {
            if (this.m_MapEmptyDelegate != null)
            {
                this.m_MapEmptyDelegate();
            }
        }

        /// <summary>
        /// Being internal, instances are made only inside the assembly, where the event provider
        /// creates one for each added handler.
        /// </summary>
        internal __geoMapControl_SinkHelper()
        {
            this.m_dwCookie = 0;
            this.m_BoxDrawnDelegate = null;
            this.m_MapShowDelegate = null;
            this.m_MapEmptyDelegate = null;
        }
    }
}
