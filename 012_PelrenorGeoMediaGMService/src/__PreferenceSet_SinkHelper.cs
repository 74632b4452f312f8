/*
 * Sink registered for the Change event; all four arguments are by reference, so a handler's
 * changes flow back through the sink's parameters, and with no delegate set the call does nothing.
 */
namespace Pelrenor.GeoMedia.GMService
{
    using System;
    using System.Runtime.InteropServices;

    [ClassInterface(ClassInterfaceType.None)]
    public sealed class __PreferenceSet_SinkHelper : __PreferenceSet
    {
        public __PreferenceSet_ChangeEventHandler m_ChangeDelegate;
        public int m_dwCookie;

        internal __PreferenceSet_SinkHelper()
        {
            this.m_dwCookie = 0;
            this.m_ChangeDelegate = null;
        }

        public void Change(ref string Name, ref object pValue, ref short Type, ref short Owner)
        {
            if (this.m_ChangeDelegate != null)
            {
                this.m_ChangeDelegate(ref Name, ref pValue, ref Type, ref Owner);
            }
        }
    }
}
