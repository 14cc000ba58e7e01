/*
 * Checks the interop classes against the host objects of CommonControlsHost. Each test builds a
 * host object, binds it to an XClass through COM with Bind, calls through that binding, then reads
 * the host's own fields. The keyed collections are checked for insertion by position, lookup by
 * position or key, replacement, removal and error codes. The controls are checked for find, hit
 * test, visible count, saved toolbar state and recorded calls.
 */
using System;
using System.Runtime.InteropServices;
using mscomctl;
using Xunit;
using Host = CommonControlsHost;

public class CommonControlsTests
{
    // What COM activation does on Windows: the class reaches its control through a COM wrapper.
    private static T Bind<T>(object control)
    {
        // GetIUnknownForObject exposes the host object to COM, and GetTypedObjectForIUnknown wraps
        // that pointer as T, so every later call crosses the COM bridge.
        return (T)Marshal.GetTypedObjectForIUnknown(Marshal.GetIUnknownForObject(control), typeof(T));
    }

    private static ListItem AddItem(ListItemsClass items, object index, object key, object text)
    {
        // Type.Missing marks both icon arguments as omitted.
        object icon = Type.Missing, smallIcon = Type.Missing;
        return items.Add(ref index, ref key, ref text, ref icon, ref smallIcon);
    }

    /// <summary>
    /// Each item gets the key "k" plus its text, so passing the same text twice would fail with a
    /// key that is not unique.
    /// </summary>
    private static Host.ListView ListViewOf(params string[] texts)
    {
        var control = new Host.ListView();
        var items = Bind<ListItemsClass>(control.ListItems);
        foreach (string text in texts)
            AddItem(items, Type.Missing, "k" + text, text);
        return control;
    }

    [Fact]
    public void ListItemsAddAtAnIndexAndAnswerByPositionAndKeyUntilRemovedOrCleared()
    {
        var host = new Host.ListItems();
        var items = Bind<ListItemsClass>(host);
        AddItem(items, Type.Missing, "b", "Beta");
        // Beta was appended at position 1; inserting Alpha at index 1 moves Beta to 2, and
        // removing position 1 brings Beta back to 1.
        AddItem(items, 1, "a", "Alpha");
        object first = 1, beta = "b";
        Assert.Equal("Alpha", ((Host.ListItem)items.get_Item(ref first)).Text);
        Assert.Equal("Beta", ((Host.ListItem)items.get_Item(ref beta)).Text);
        items.Remove(ref first);
        Assert.Equal("Beta", ((Host.ListItem)items.get_Item(ref first)).Text);
        items.Clear();
        Assert.Equal(0, host.Count);
    }

    [Fact]
    public void SubItemsImagesAndTabsKeepTheirEntries()
    {
        var subItems = Bind<ListSubItemsClass>(new Host.ListSubItems());
        var images = Bind<ListImagesClass>(new Host.ListImages());
        var tabsHost = new Host.Tabs();
        var tabs = Bind<TabsClass>(tabsHost);
        object missing = Type.Missing, key = "k", text = "text", first = 1, picture = "picture";
        subItems.Add(ref missing, ref key, ref text, ref missing, ref missing);
        images.Add(ref missing, ref key, ref picture);
        tabs.Add(ref missing, ref key, ref text, ref missing);
        Assert.Equal("text", ((Host.ListSubItem)subItems.get_Item(ref first)).Text);
        Assert.Equal("picture", ((Host.ListImage)images.get_Item(ref key)).Picture);
        var replacement = new Host.Tab { Caption = "other" };
        // Replacing by key "k" leaves the key list as it was, so the later Remove by "k" still
        // finds the entry. Assert.Same then shows that the replacement object itself comes back
        // through COM.
        tabs.set_Item(ref key, replacement);
        Assert.Same(replacement, tabs.get_Item(ref first));
        tabs.Remove(ref key);
        Assert.Equal(0, tabsHost.Count);
    }

    [Fact]
    public void AMissingKeyOrIndexIsTheControlsError()
    {
        var items = Bind<ListItemsClass>(new Host.ListItems());
        AddItem(items, Type.Missing, "a", "Alpha");
        object unknownKey = "z", pastTheEnd = 2, takenKey = "a";
        // With one item, key "z" is unknown and position 2 is past the end, and each gives its own
        // HRESULT; re-adding key "a" must throw as well.
        Assert.Equal(unchecked((int)0x800A8B11), Assert.Throws<COMException>(() => items.get_Item(ref unknownKey)).ErrorCode);
        Assert.Equal(unchecked((int)0x800A8B10), Assert.Throws<COMException>(() => items.Remove(ref pastTheEnd)).ErrorCode);
        Assert.Throws<COMException>(() => AddItem(items, Type.Missing, takenKey, "Again"));
    }

    [Fact]
    public void TheListViewFindsItemsByWholeOrPartialTextFromAStartIndexAndByPosition()
    {
        var host = ListViewOf("Apple", "Apricot", "Banana", "Apricot jam");
        var listView = Bind<ListViewClass>(host);
        object where = Type.Missing, fromStart = Type.Missing, fromThird = 3, whole = 0, partial = 1;
        // whole = 0 asks for a whole match; lowercase "apricot" is expected to find "Apricot", so
        // the match ignores case.
        Assert.Equal("Apricot", ((Host.ListItem)listView.FindItem("apricot", ref where, ref fromStart, ref whole)).Text);
        // Starting at item 3 (Banana), the first prefix match for "Apr" is item 4, "Apricot jam".
        Assert.Equal("Apricot jam", ((Host.ListItem)listView.FindItem("Apr", ref where, ref fromThird, ref partial)).Text);
        Assert.Null(listView.FindItem("Apr", ref where, ref fromStart, ref whole));
        Assert.Equal("Apple", ((Host.ListItem)listView.GetFirstVisible()).Text);
        // y = 2.5 rows falls in the third row (Banana); y = 4 rows lies below the four items, so
        // no item is hit.
        Assert.Equal("Banana", ((Host.ListItem)listView.HitTest(10, 2.5f * Host.Control.RowHeight)).Text);
        Assert.Null(listView.HitTest(10, 4 * Host.Control.RowHeight));

        object selected = listView.GetFirstVisible();
        listView.let_SelectedItem(ref selected);
        listView.StartLabelEdit();
        Assert.Same(selected, host.SelectedItem);
        // Calls records only StartLabelEdit, not the getter or the property put made before it.
        Assert.Equal(new[] { "StartLabelEdit" }, host.Calls);
    }

    [Fact]
    public void TheTreeViewAnswersFromItsNodes()
    {
        // A height of 3.5 rows makes GetVisibleCount report 3 whole rows. HitTest at one row down
        // hits the second node, and at two rows down finds no third node.
        var host = new Host.TreeView { Height = 3.5f * Host.Control.RowHeight };
        host.Nodes.Add(new Host.Node { Text = "Root" });
        host.Nodes.Add(new Host.Node { Text = "Child" });
        var treeView = Bind<TreeViewClass>(host);
        object node = treeView.HitTest(0, Host.Control.RowHeight);
        treeView.let_DropHighlight(ref node);
        Assert.Equal("Child", ((Host.Node)host.DropHighlight).Text);
        Assert.Null(treeView.HitTest(0, 2 * Host.Control.RowHeight));
        Assert.Equal(3, treeView.GetVisibleCount());
    }

    [Fact]
    public void TheToolbarRestoresTheStateSavedUnderTheSameKeySubkeyAndValue()
    {
        var host = new Host.Toolbar();
        var toolbar = Bind<ToolbarClass>(host);
        host.Buttons.AddRange(new[] { "New", "Open" });
        toolbar.SaveToolbar("Software", "Example", "Toolbar");
        host.Buttons.Add("Print");
        // Restoring under the value "Other" leaves the buttons untouched; only the same key,
        // subkey and value bring back New and Open.
        toolbar.RestoreToolbar("Software", "Example", "Other");
        Assert.Equal(new[] { "New", "Open", "Print" }, host.Buttons);
        toolbar.RestoreToolbar("Software", "Example", "Toolbar");
        Assert.Equal(new[] { "New", "Open" }, host.Buttons);
    }

    [Fact]
    public void ItemSliderProgressBarStatusBarTabStripAndTabCallsReachTheirControl()
    {
        var item = new Host.ListItem();
        var subItem = new Host.ListSubItem();
        Assert.True(Bind<ListItemClass>(item).EnsureVisible());
        Bind<ListItemClass>(item).let_Tag(1);
        Bind<ListSubItemClass>(subItem).let_Tag(2);
        Assert.Equal(new object[] { 1, 2 }, new[] { item.Tag, subItem.Tag });

        // ClearSel must zero SelLength (5 to 0). Slider.Calls[0] is expected to be DoClick, so
        // ClearSel is not recorded.
        var slider = new Host.Slider { SelStart = 2, SelLength = 5 };
        var progressBar = new Host.ProgressBar();
        var statusBar = new Host.StatusBar();
        var tabStrip = new Host.TabStrip();
        var tab = new Host.Tab();
        Bind<SliderClass>(slider).ClearSel();
        Bind<SliderClass>(slider).DoClick();
        Bind<ProgressBarClass>(progressBar).Refresh();
        Bind<StatusBarClass>(statusBar).OLEDrag();
        Bind<TabStripClass>(tabStrip).DeselectAll();
        Bind<TabClass>(tab).let_Tag("tag");
        Assert.Equal(0, slider.SelLength);
        Assert.Equal(new[] { "DoClick", "Refresh", "OLEDrag", "DeselectAll" }, new[] { slider.Calls[0], progressBar.Calls[0], statusBar.Calls[0], tabStrip.Calls[0] });
        Assert.Equal("tag", tab.Tag);
    }
}
