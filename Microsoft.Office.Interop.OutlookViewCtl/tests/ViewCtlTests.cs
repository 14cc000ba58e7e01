using System;
using System.Collections;
using System.Collections.Generic;
using System.Runtime.InteropServices;
using Microsoft.Office.Interop.OutlookViewCtl;
using ViewCtlHost;
using Xunit;

public class ViewCtlTests
{
    private readonly ViewControl host = new ViewControl();
    private readonly ViewCtlClass ctl;
    private readonly ViewCtlEvents_Event events;

    public ViewCtlTests()
    {
        // What COM activation and event binding do on Windows: the class reaches the control
        // through a COM wrapper, and its events through the provider that ViewCtlEvents_Event names.
        ctl = (ViewCtlClass)Marshal.GetTypedObjectForIUnknown(Marshal.GetIUnknownForObject(host), typeof(ViewCtlClass));
        // EventProvider in the attribute names the provider class, which is created with the host
        // as its connection point container.
        Type provider = ((ComEventInterfaceAttribute)Attribute.GetCustomAttribute(typeof(ViewCtlEvents_Event), typeof(ComEventInterfaceAttribute))).EventProvider;
        events = (ViewCtlEvents_Event)Activator.CreateInstance(provider, new object[] { host });
    }

    [Fact]
    public void PropertiesReachTheControlAndComeBack()
    {
        host.Folders["Inbox"] = new[] { "first", "second" };
        ctl.Folder = "Inbox";
        ctl.Filter = "f";
        ctl.FilterAppend = "g";
        ctl.DeferUpdate = true;
        ctl.EnableRowPersistance = true;
        // Folder and EnableRowPersistance are read on the host to show the setters reached the
        // control; the other values make a round trip through the wrapper.
        Assert.Equal(new object[] { "Inbox", "f", "g", true, true }, new object[] { host.Folder, ctl.Filter, ctl.FilterAppend, ctl.DeferUpdate, host.EnableRowPersistance });
        Assert.Equal(2, ctl.ItemCount);
        Assert.Equal("first", ((IList)ctl.Selection)[0]);
    }

    [Fact]
    public void CommandsReachTheControlWithTheirArguments()
    {
        ctl.ReplyAll();
        ctl.OpenSharedDefaultFolder("someone", OlxDefaultFolders.olFolderInbox);
        // The host records commands in call order, with OpenSharedDefaultFolder's arguments
        // appended.
        Assert.Equal(new[] { "ReplyAll", "OpenSharedDefaultFolder someone olFolderInbox" }, host.Commands);
    }

    [Fact]
    public void HandlersGetTheirEventsUntilRemovedAndTheLastRemovalReleasesTheConnectionPoint()
    {
        var got = new List<string>();
        ViewCtlEvents_ViewSwitchEventHandler first = () => got.Add("first " + ctl.View);
        ViewCtlEvents_ViewSwitchEventHandler second = () => got.Add("second " + ctl.View);
        events.ViewSwitch += first;
        events.ViewSwitch += second;
        ctl.View = "Messages";
        events.ViewSwitch -= first;
        ctl.View = "Calendar";
        events.ViewSwitch -= second;
        // Messages reaches both handlers and Calendar only second. Removing second empties the
        // list and releases the point, so the repeated removal finds no list and returns, and
        // Cards reaches nobody.
        events.ViewSwitch -= second;
        ctl.View = "Cards";
        Assert.Equal(new[] { "first Messages", "second Messages", "second Calendar" }, got);
        Assert.Empty(host.Sinks);

        events.ViewSwitch += first;
        // Adding again after the release runs Init again, which makes the second connection point
        // lookup.
        Assert.Equal(2, host.FindConnectionPointCalls);
    }

    [Fact]
    public void ACancelledBeforeViewSwitchKeepsTheView()
    {
        ctl.View = "Messages";
        var switched = false;
        // The handler cancels only a switch to Cards, so the test expects the view unchanged and
        // no ViewSwitch.
        events.BeforeViewSwitch += (string newView, ref bool Cancel) => Cancel = newView == "Cards";
        events.ViewSwitch += () => switched = true;
        ctl.View = "Cards";
        Assert.Equal("Messages", ctl.View);
        Assert.False(switched);
    }
}
