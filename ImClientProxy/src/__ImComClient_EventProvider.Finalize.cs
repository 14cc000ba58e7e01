using System;
using System.Runtime.InteropServices;

namespace ImClientProxy
{
    internal sealed partial class __ImComClient_EventProvider
    {
        // The cleanup that Dispose runs: every sink still advised is unadvised and the connection
        // point is released. A plain method, since C# lets no code call a destructor.
        public void Finalize()
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if (m_ConnectionPoint == null)
                    return;
                foreach (__ImComClient_SinkHelper sinkhelper in m_aEventSinkHelpers)
                    m_ConnectionPoint.Unadvise(sinkhelper.m_dwCookie);
                Marshal.ReleaseComObject(m_ConnectionPoint);
                m_ConnectionPoint = null;
                m_aEventSinkHelpers = null;
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }
    }
}
