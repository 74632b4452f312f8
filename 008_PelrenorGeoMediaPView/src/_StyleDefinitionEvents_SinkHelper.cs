/*
 * Receives the parameterless Change call from a COM style-definition source and invokes
 * m_ChangeDelegate when it is set. m_dwCookie holds the Advise cookie that the provider uses to
 * unadvise this sink.
 */
using System.Runtime.InteropServices;

namespace Pelrenor.GeoMedia.PView
{
    // helper class that implements the given source interface
    [ClassInterface(ClassInterfaceType.None)]
    public sealed class _StyleDefinitionEvents_SinkHelper : _StyleDefinitionEvents
    {
      public int m_dwCookie;
      public _StyleDefinitionEvents_ChangeEventHandler m_ChangeDelegate;

      public void Change()
      {
        if (null != m_ChangeDelegate) m_ChangeDelegate();
      }

      internal _StyleDefinitionEvents_SinkHelper()
      {
        m_dwCookie = 0;
        m_ChangeDelegate = null;
      }
    }
}
