using System;
using System.Runtime.InteropServices;
using Microsoft.Office.Interop.OutlookViewCtl;

// Binds a ViewCtlClass to the view control's stand-in, points it at a folder, switches the view
// with handlers attached, runs a command, and prints what came back.
class Program
{
    static void Main()
    {
        var host = new ViewCtlHost.ViewControl();
        host.Folders["Inbox"] = new[] { "Welcome", "Quarterly figures", "Lunch on Friday" };

        // The host's part: COM activation hands the class its control, and event binding its
        // provider, the one that ViewCtlEvents_Event names.
        var ctl = (ViewCtlClass)Marshal.GetTypedObjectForIUnknown(Marshal.GetIUnknownForObject(host), typeof(ViewCtlClass));
        Type providerType = ((ComEventInterfaceAttribute)Attribute.GetCustomAttribute(typeof(ViewCtlEvents_Event), typeof(ComEventInterfaceAttribute))).EventProvider;
        var events = (ViewCtlEvents_Event)Activator.CreateInstance(providerType, new object[] { host });

        ctl.Folder = "Inbox";
        Console.WriteLine("Folder " + ctl.Folder + " holds " + ctl.ItemCount + " items");

        events.BeforeViewSwitch += (string newView, ref bool Cancel) => Console.WriteLine("BeforeViewSwitch to " + newView);
        events.ViewSwitch += () => Console.WriteLine("ViewSwitch: the view is now " + ctl.View);
        ctl.View = "Messages";

        ctl.MarkAllAsRead();
        Console.WriteLine("Commands the control ran: " + string.Join(", ", host.Commands));
    }
}
