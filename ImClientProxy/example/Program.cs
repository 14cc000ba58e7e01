using System;
using System.Runtime.InteropServices;
using ImClientProxy;

// Makes the event provider on the IM client's stand-in, handles both events, removes one handler,
// disposes the provider, and prints what the handlers got.
class Program
{
    static void Main()
    {
        var client = new ImClientHost.ImClient();

        // The host's part: event binding makes the provider that __ImComClient_Event names.
        Type providerType = ((ComEventInterfaceAttribute)Attribute.GetCustomAttribute(typeof(__ImComClient_Event), typeof(ComEventInterfaceAttribute))).EventProvider;
        var events = (__ImComClient_Event)Activator.CreateInstance(providerType, new object[] { client });

        __ImComClient_DocumentErrorEventEventHandler onDocumentError = () => Console.WriteLine("DocumentErrorEvent handled");
        __ImComClient_StatisticsEventEventHandler onStatistics = () => Console.WriteLine("StatisticsEvent handled");
        events.add_DocumentErrorEvent(onDocumentError);
        events.add_StatisticsEvent(onStatistics);

        Console.WriteLine("The client raises both events:");
        client.RaiseDocumentError();
        client.RaiseStatistics();

        events.remove_DocumentErrorEvent(onDocumentError);
        Console.WriteLine("DocumentErrorEvent handler removed; the client raises both again:");
        client.RaiseDocumentError();
        client.RaiseStatistics();

        ((IDisposable)events).Dispose();
        Console.WriteLine("Disposed; sinks still advised: " + client.Sinks.Count);
    }
}
