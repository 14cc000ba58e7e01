/*
 * Bridges COM connection-point events for __ImComClient to .NET delegates, one sink helper per
 * added handler. The connection point is looked up lazily from the container on the first add.
 * Each later add advises another helper on it. A remove finds the first helper holding an equal
 * delegate and unadvises it by its cookie. When that helper was the last one, the connection point
 * is released and the list is dropped, so the next add runs Init again. Every add and remove runs
 * under a lock on the instance.
 */
using System;
using System.Runtime.InteropServices;

[assembly: System.Reflection.AssemblyVersionAttribute("6.0.0.0")]

namespace ImClientProxy
{
    internal sealed partial class __ImComClient_EventProvider : __ImComClient_Event, IDisposable
    {
        private void Init()
        {
            // The GUID of __ImComClient selects which connection point the container hands back.
            Guid __uuidof = typeof(__ImComClient).GUID;
            m_ConnectionPointContainer.FindConnectionPoint(ref __uuidof, out m_ConnectionPoint);
            // A fresh list is built on each Init, since the last removal sets the old one to null.
            m_aEventSinkHelpers = new System.Collections.ArrayList();
        }

        public void add_DocumentErrorEvent(__ImComClient_DocumentErrorEventEventHandler value)
        {
            // Locking on the instance keeps Init from running twice and keeps the list in step
            // with the connection point.
            System.Threading.Monitor.Enter(this);
            try
            {
                if (m_ConnectionPoint == null)
                    Init();
                __ImComClient_SinkHelper sinkhelper = new __ImComClient_SinkHelper();
                // Advise writes the cookie into the helper, and that cookie is what Unadvise takes
                // on removal.
                m_ConnectionPoint.Advise(sinkhelper, out sinkhelper.m_dwCookie);
                // Each helper holds only this delegate, so the other event's remove skips it
                // through the null check.
                sinkhelper.m_DocumentErrorEventDelegate = value;
                m_aEventSinkHelpers.Add(sinkhelper);
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        public void remove_DocumentErrorEvent(__ImComClient_DocumentErrorEventEventHandler value)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                // No list before the first add or after the last removal: nothing is advised.
                if (m_aEventSinkHelpers == null)
                    return;
                int count = m_aEventSinkHelpers.Count;
                for (int index1 = 0; index1 < count; ++index1)
                {
                    __ImComClient_SinkHelper sinkhelper = (__ImComClient_SinkHelper)m_aEventSinkHelpers[index1];
                    // Delegate equality compares target and method, so a handler added twice has
                    // two helpers, and each remove drops only the first match.
                    if (sinkhelper.m_DocumentErrorEventDelegate == null || !sinkhelper.m_DocumentErrorEventDelegate.Equals(value))
                        continue;
                    m_aEventSinkHelpers.RemoveAt(index1);
                    m_ConnectionPoint.Unadvise(sinkhelper.m_dwCookie);
                    // Count was read before RemoveAt, so 1 means the list is now empty; with two
                    // helpers, count is 2 and only the unadvise happens.
                    if (count == 1)
                    {
                        Marshal.ReleaseComObject(m_ConnectionPoint);
                        m_ConnectionPoint = null;
                        m_aEventSinkHelpers = null;
                    }
                    // The loop must stop here because RemoveAt shifted the indices and count is
                    // now stale.
                    break;
                }
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        public void add_StatisticsEvent(__ImComClient_StatisticsEventEventHandler value)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if (m_ConnectionPoint == null)
                    Init();
                __ImComClient_SinkHelper sinkhelper = new __ImComClient_SinkHelper();
                m_ConnectionPoint.Advise(sinkhelper, out sinkhelper.m_dwCookie);
                sinkhelper.m_StatisticsEventDelegate = value;
                m_aEventSinkHelpers.Add(sinkhelper);
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        public void remove_StatisticsEvent(__ImComClient_StatisticsEventEventHandler value)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if (m_aEventSinkHelpers == null)
                    return;
                int count = m_aEventSinkHelpers.Count;
                for (int index1 = 0; index1 < count; ++index1)
                {
                    __ImComClient_SinkHelper sinkhelper = (__ImComClient_SinkHelper)m_aEventSinkHelpers[index1];
                    if (sinkhelper.m_StatisticsEventDelegate == null || !sinkhelper.m_StatisticsEventDelegate.Equals(value))
                        continue;
                    m_aEventSinkHelpers.RemoveAt(index1);
                    m_ConnectionPoint.Unadvise(sinkhelper.m_dwCookie);
                    if (count == 1)
                    {
                        Marshal.ReleaseComObject(m_ConnectionPoint);
                        m_ConnectionPoint = null;
                        m_aEventSinkHelpers = null;
                    }
                    break;
                }
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        public __ImComClient_EventProvider(object container)
        {
            // The cast fails at once if the container lacks the interface, but no connection point
            // is sought until the first add.
            m_ConnectionPointContainer = (UCOMIConnectionPointContainer) container;
        }

        public void Dispose()
        {
            // Finalize is run directly, and SuppressFinalize keeps the GC from calling it a second
            // time.
            Finalize();
            GC.SuppressFinalize(this);
        }

        private UCOMIConnectionPointContainer m_ConnectionPointContainer;
        /// <summary>
        /// Null before the first add and after the last removal.
        /// </summary>
        private System.Collections.ArrayList m_aEventSinkHelpers;
        /// <summary>
        /// A null here is what makes the next add call Init.
        /// </summary>
        private UCOMIConnectionPoint m_ConnectionPoint;
    }
}
