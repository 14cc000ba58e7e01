using System.Runtime.InteropServices;

namespace ImClientProxy
{
    /// <summary>
    /// The sink advised for one handler: the client calls it through __ImComClient, and it calls
    /// the delegate that is set.
    /// </summary>
    [ClassInterface(ClassInterfaceType.None)]
    internal sealed class __ImComClient_SinkHelper : __ImComClient
    {
        public __ImComClient_DocumentErrorEventEventHandler m_DocumentErrorEventDelegate;
        public __ImComClient_StatisticsEventEventHandler m_StatisticsEventDelegate;
        public int m_dwCookie;

        public void DocumentErrorEvent()
        {
            if (m_DocumentErrorEventDelegate != null)
                m_DocumentErrorEventDelegate();
        }

        public void StatisticsEvent()
        {
            if (m_StatisticsEventDelegate != null)
                m_StatisticsEventDelegate();
        }
    }
}
