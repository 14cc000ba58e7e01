using System;
using System.Collections.Generic;
using System.Runtime.InteropServices;
using ImClientHost;
using ImClientProxy;
using Xunit;

public class EventProviderTests
{
    private readonly ImClient client = new ImClient();
    private readonly __ImComClient_Event provider;
    private readonly List<string> got = new List<string>();
    /// <summary>
    /// The handlers are kept in fields so each removal passes the very delegate that was added,
    /// which the provider's Equals comparison needs.
    /// </summary>
    private readonly __ImComClient_DocumentErrorEventEventHandler documentError;
    private readonly __ImComClient_StatisticsEventEventHandler statistics;

    public EventProviderTests()
    {
        // What event binding does on Windows: the provider that __ImComClient_Event names is made
        // on the client object.
        Type type = ((ComEventInterfaceAttribute)Attribute.GetCustomAttribute(typeof(__ImComClient_Event), typeof(ComEventInterfaceAttribute))).EventProvider;
        provider = (__ImComClient_Event)Activator.CreateInstance(type, new object[] { client });
        documentError = () => got.Add("DocumentError");
        statistics = () => got.Add("Statistics");
    }

    /// <summary>
    /// DocumentError is raised before Statistics, so the recorded list shows both which handlers
    /// ran and in what order.
    /// </summary>
    private void RaiseBoth()
    {
        client.RaiseDocumentError();
        client.RaiseStatistics();
    }

    [Fact]
    public void AnAddedHandlerGetsItsEventAndARemovedOneNoLongerDoes()
    {
        provider.add_DocumentErrorEvent(documentError);
        provider.add_StatisticsEvent(statistics);
        RaiseBoth();
        provider.remove_DocumentErrorEvent(documentError);
        RaiseBoth();
        // The first raise records DocumentError and Statistics; after the removal only Statistics
        // comes back.
        Assert.Equal(new[] { "DocumentError", "Statistics", "Statistics" }, got);
    }

    [Fact]
    public void TheLastRemovalReleasesTheConnectionPointAndALaterAddConnectsAgain()
    {
        provider.add_StatisticsEvent(statistics);
        provider.remove_StatisticsEvent(statistics);
        Assert.Empty(client.Sinks);
        provider.add_StatisticsEvent(statistics);
        RaiseBoth();
        // There are two lookups because Init ran on the first add and ran again on the add after
        // the removal had released the connection point.
        Assert.Equal(2, client.FindConnectionPointCalls);
        Assert.Equal(new[] { "Statistics" }, got);
    }

    [Fact]
    public void AHandlerAddedTwiceGetsTheEventTwiceAndOneRemovalDropsOne()
    {
        provider.add_DocumentErrorEvent(documentError);
        provider.add_DocumentErrorEvent(documentError);
        RaiseBoth();
        provider.remove_DocumentErrorEvent(documentError);
        RaiseBoth();
        // Two sinks give two DocumentError entries on the first raise. One removal leaves one
        // sink, so the second raise adds a third.
        Assert.Equal(new[] { "DocumentError", "DocumentError", "DocumentError" }, got);
    }

    [Fact]
    public void RemovingAHandlerWithNoneAddedOrAfterTheLastWasRemovedDoesNothing()
    {
        provider.remove_DocumentErrorEvent(documentError);
        provider.add_StatisticsEvent(statistics);
        provider.remove_StatisticsEvent(statistics);
        provider.remove_StatisticsEvent(statistics);
        RaiseBoth();
        Assert.Empty(got);
    }

    [Fact]
    public void DisposeUnadvisesEverySink()
    {
        provider.add_DocumentErrorEvent(documentError);
        provider.add_StatisticsEvent(statistics);
        ((IDisposable)provider).Dispose();
        RaiseBoth();
        Assert.Empty(client.Sinks);
        Assert.Empty(got);
    }
}
