using System;
using System.Runtime.InteropServices;
using mscomctl;
using Host = CommonControlsHost;

// Binds a list view and its items to the common controls' stand-ins, adds items, finds one by
// partial text and selects it, saves and restores a toolbar's state, and prints what came back.
class Program
{
    // The host's part: COM activation hands each class its control.
    static T Bind<T>(object control)
    {
        return (T)Marshal.GetTypedObjectForIUnknown(Marshal.GetIUnknownForObject(control), typeof(T));
    }

    static void Main()
    {
        var listViewHost = new Host.ListView();
        var listView = Bind<ListViewClass>(listViewHost);
        var items = Bind<ListItemsClass>(listViewHost.ListItems);

        foreach (string name in new[] { "Contoso Ltd", "Fabrikam Inc", "Northwind Traders" })
        {
            object index = Type.Missing, key = name, text = name, icon = Type.Missing, smallIcon = Type.Missing;
            items.Add(ref index, ref key, ref text, ref icon, ref smallIcon);
        }
        Console.WriteLine("Items added: " + listViewHost.ListItems.Count);

        object where = Type.Missing, start = Type.Missing, partial = 1;
        object found = listView.FindItem("fab", ref where, ref start, ref partial);
        listView.let_SelectedItem(ref found);
        Console.WriteLine("Found by partial text \"fab\" and selected: " + ((Host.ListItem)listViewHost.SelectedItem).Text);

        var toolbarHost = new Host.Toolbar();
        var toolbar = Bind<ToolbarClass>(toolbarHost);
        toolbarHost.Buttons.AddRange(new[] { "New", "Open", "Save" });
        toolbar.SaveToolbar("Software", "Example", "Toolbar");
        toolbarHost.Buttons.Clear();
        Console.WriteLine("Toolbar buttons after clearing: " + toolbarHost.Buttons.Count);
        toolbar.RestoreToolbar("Software", "Example", "Toolbar");
        Console.WriteLine("Toolbar buttons restored: " + string.Join(", ", toolbarHost.Buttons));
    }
}
