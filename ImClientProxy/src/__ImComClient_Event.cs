/*
 * Lists the client's two events as add and remove pairs; the attribute ties them to __ImComClient
 * and the provider class that implements them.
 */
using System.Runtime.InteropServices;

namespace ImClientProxy
{
    /// <summary>
    /// The client's events as add_/remove_ methods, implemented by __ImComClient_EventProvider.
    /// </summary>
    [ComEventInterface(typeof(__ImComClient), typeof(__ImComClient_EventProvider))]
    [ComVisible(false)]
    public interface __ImComClient_Event
    {
        /// <summary>
        /// Every add advises its own sink, so adding one delegate twice delivers the event twice.
        /// </summary>
        void add_DocumentErrorEvent(__ImComClient_DocumentErrorEventEventHandler value);

        void remove_DocumentErrorEvent(__ImComClient_DocumentErrorEventEventHandler value);

        void add_StatisticsEvent(__ImComClient_StatisticsEventEventHandler value);

        void remove_StatisticsEvent(__ImComClient_StatisticsEventEventHandler value);
    }
}
