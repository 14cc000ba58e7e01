namespace mscomctl
{
    using System;
    using System.Collections;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    using stdole;

    /// <summary>
    /// ISlider: the slider, member for member as SliderClass declares it.
    /// </summary>
    [ComImport, Guid("46BA3112-7B73-4F9B-AB82-3BEF10E3E226")]
    [TypeLibType(TypeLibTypeFlags.FDispatchable), InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface ISlider
    {
        [SpecialName, DispId(12)] void let_MouseIcon([In, MarshalAs(UnmanagedType.Interface), ComAliasName("stdole.IPictureDisp")] stdole.IPictureDisp ppMouseIcon);
        [MethodImpl(MethodImplOptions.PreserveSig), DispId(-550)] void Refresh();
        [MethodImpl(MethodImplOptions.PreserveSig), DispId(14)] void ClearSel();
        [MethodImpl(MethodImplOptions.PreserveSig), DispId(-551), TypeLibFunc(64)] void DoClick();
        [DispId(1552)] void OLEDrag();
        [MethodImpl(MethodImplOptions.PreserveSig), DispId(-552), TypeLibFunc(64)] void AboutBox();
    }

    [ComImport, Guid("46BA3112-7B73-4F9B-AB82-3BEF10E3E226"), CoClass(typeof(SliderClass))]
    public interface Slider : ISlider, ISliderEvents_Event
    {
    }

    /// <summary>
    /// ISliderEvents: the source interface of the slider. No file of the part handles its events.
    /// </summary>
    [ComImport, Guid("5661D96E-92CD-4ED6-A8E8-3E744EECF06B")]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface ISliderEvents
    {
    }

    [ComVisible(false)]
    public interface ISliderEvents_Event
    {
    }

    /// <summary>
    /// ITab: one tab of a tab strip, member for member as TabClass declares it.
    /// </summary>
    [ComImport, Guid("E08EDE66-D8BD-4A62-83F0-8A9E6C6FC8B2")]
    [TypeLibType(TypeLibTypeFlags.FDispatchable), InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface ITab
    {
        [SpecialName, DispId(1)] void let_Tag([In, MarshalAs(UnmanagedType.Struct)] object pvTag);
    }

    [ComImport, Guid("E08EDE66-D8BD-4A62-83F0-8A9E6C6FC8B2"), CoClass(typeof(TabClass))]
    public interface Tab : ITab
    {
    }

    /// <summary>
    /// ITabs: a tab strip's tabs, member for member as TabsClass declares it.
    /// </summary>
    [ComImport, Guid("18745D22-7F4F-4C91-BE2A-D0CBD8AA0656")]
    [TypeLibType(TypeLibTypeFlags.FDispatchable), InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface ITabs
    {
        [SpecialName, DispId(2)] [return: MarshalAs(UnmanagedType.Interface)] Tab get_Item([In, MarshalAs(UnmanagedType.Struct)] ref object pvIndex);
        [SpecialName, DispId(2)] void set_Item([In, MarshalAs(UnmanagedType.Struct)] ref object pvIndex, [In, MarshalAs(UnmanagedType.Interface)] Tab ppTab);
        [DispId(3)] void Remove([In, MarshalAs(UnmanagedType.Struct)] ref object pvIndex);
        [DispId(4)] void Clear();
        [DispId(5)] [return: MarshalAs(UnmanagedType.Interface)] Tab Add([In, Optional, MarshalAs(UnmanagedType.Struct)] ref object pvIndex, [In, Optional, MarshalAs(UnmanagedType.Struct)] ref object pvKey, [In, Optional, MarshalAs(UnmanagedType.Struct)] ref object pvCaption, [In, Optional, MarshalAs(UnmanagedType.Struct)] ref object pvImage);
        [DispId(-4), TypeLibFunc(64)] [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")] IEnumerator GetEnumerator();
    }

    [ComImport, Guid("18745D22-7F4F-4C91-BE2A-D0CBD8AA0656"), CoClass(typeof(TabsClass))]
    public interface Tabs : ITabs
    {
    }

    /// <summary>
    /// IProgressBar: the progress bar, member for member as ProgressBarClass declares it.
    /// </summary>
    [ComImport, Guid("5729387D-EEEE-4AF9-A244-300BCEEB7ADA")]
    [TypeLibType(TypeLibTypeFlags.FDispatchable), InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface IProgressBar
    {
        [SpecialName, DispId(4)] void let_MouseIcon([In, MarshalAs(UnmanagedType.Interface), ComAliasName("stdole.IPictureDisp")] stdole.IPictureDisp ppPictureDisp);
        [DispId(1552)] void OLEDrag();
        [TypeLibFunc(64), DispId(-552)] void AboutBox();
        [DispId(-550)] void Refresh();
    }

    [ComImport, Guid("5729387D-EEEE-4AF9-A244-300BCEEB7ADA"), CoClass(typeof(ProgressBarClass))]
    public interface ProgressBar : IProgressBar, IProgressBarEvents_Event
    {
    }

    /// <summary>
    /// IProgressBarEvents: the source interface of the progress bar. No file of the part handles its events.
    /// </summary>
    [ComImport, Guid("A019E65B-3491-4DCF-BCBA-9417C00DE724")]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface IProgressBarEvents
    {
    }

    [ComVisible(false)]
    public interface IProgressBarEvents_Event
    {
    }

    /// <summary>
    /// IStatusBar: the status bar, member for member as StatusBarClass declares it.
    /// </summary>
    [ComImport, Guid("266C982B-FD0A-4582-9ED8-8C536CFD7873")]
    [TypeLibType(TypeLibTypeFlags.FDispatchable), InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface IStatusBar
    {
        [SpecialName, DispId(5)] void let_MouseIcon([In, MarshalAs(UnmanagedType.Interface), ComAliasName("stdole.IPictureDisp")] stdole.IPictureDisp ppMouseIcon);
        [DispId(-550)] void Refresh();
        [DispId(1552)] void OLEDrag();
        [DispId(-552), TypeLibFunc(64)] void AboutBox();
    }

    [ComImport, Guid("266C982B-FD0A-4582-9ED8-8C536CFD7873"), CoClass(typeof(StatusBarClass))]
    public interface StatusBar : IStatusBar, IStatusBarEvents_Event
    {
    }

    /// <summary>
    /// IStatusBarEvents: the source interface of the status bar. No file of the part handles its events.
    /// </summary>
    [ComImport, Guid("4CD336F8-5738-47DD-A137-158E63CB87C9")]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface IStatusBarEvents
    {
    }

    [ComVisible(false)]
    public interface IStatusBarEvents_Event
    {
    }

    /// <summary>
    /// IToolbar: the toolbar, member for member as ToolbarClass declares it.
    /// </summary>
    [ComImport, Guid("91781E4D-8A17-4C2A-8508-86B78DBADCD0")]
    [TypeLibType(TypeLibTypeFlags.FDispatchable), InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface IToolbar
    {
        [SpecialName, DispId(4)] void let_MouseIcon([In, MarshalAs(UnmanagedType.Interface), ComAliasName("stdole.IPictureDisp")] stdole.IPictureDisp ppMouseIcon);
        [SpecialName, DispId(5)] void let_ImageList([In, MarshalAs(UnmanagedType.IDispatch)] object ppImageList);
        [DispId(-550)] void Refresh();
        [DispId(10)] void Customize();
        [DispId(11)] void SaveToolbar([In, MarshalAs(UnmanagedType.BStr)] string Key, [In, MarshalAs(UnmanagedType.BStr)] string Subkey, [In, MarshalAs(UnmanagedType.BStr)] string Value);
        [DispId(12)] void RestoreToolbar([In, MarshalAs(UnmanagedType.BStr)] string Key, [In, MarshalAs(UnmanagedType.BStr)] string Subkey, [In, MarshalAs(UnmanagedType.BStr)] string Value);
        [DispId(1552)] void OLEDrag();
        [TypeLibFunc(64), DispId(-552)] void AboutBox();
        [SpecialName, DispId(17)] void let_DisabledImageList([In, MarshalAs(UnmanagedType.IDispatch)] object ppDisabledImageList);
        [SpecialName, DispId(18)] void let_HotImageList([In, MarshalAs(UnmanagedType.IDispatch)] object ppHotImageList);
    }

    [ComImport, Guid("91781E4D-8A17-4C2A-8508-86B78DBADCD0"), CoClass(typeof(ToolbarClass))]
    public interface Toolbar : IToolbar, IToolbarEvents_Event
    {
    }

    /// <summary>
    /// IToolbarEvents: the source interface of the toolbar. No file of the part handles its events.
    /// </summary>
    [ComImport, Guid("C31C5ECF-477E-4147-BFA5-67E732244C01")]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface IToolbarEvents
    {
    }

    [ComVisible(false)]
    public interface IToolbarEvents_Event
    {
    }

    /// <summary>
    /// ITreeView: the tree view, member for member as TreeViewClass declares it.
    /// </summary>
    [ComImport, Guid("9F72F14D-7B0A-41DA-9A05-C7CF0BCCC177")]
    [TypeLibType(TypeLibTypeFlags.FDispatchable), InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface ITreeView
    {
        [SpecialName, DispId(1), TypeLibFunc(1024)] void let_DropHighlight([In, MarshalAs(UnmanagedType.Struct)] ref object ppNode);
        [SpecialName, DispId(3)] void let_ImageList([In, MarshalAs(UnmanagedType.IDispatch)] object ppImageList);
        [SpecialName, DispId(8)] void let_MouseIcon([In, MarshalAs(UnmanagedType.Interface), ComAliasName("stdole.IPictureDisp")] stdole.IPictureDisp ppMouseIcon);
        [SpecialName, DispId(11), TypeLibFunc(1024)] void let_SelectedItem([In, MarshalAs(UnmanagedType.Struct)] ref object ppNode);
        [SpecialName, DispId(-512)] void let_Font([In, MarshalAs(UnmanagedType.Interface), ComAliasName("stdole.IFontDisp")] stdole.IFontDisp ppFont);
        [DispId(14), TypeLibFunc(1024)] [return: MarshalAs(UnmanagedType.Interface)] Node HitTest([In] float x, [In] float y);
        [DispId(15), TypeLibFunc(1024)] int GetVisibleCount();
        [DispId(16)] void StartLabelEdit();
        [DispId(-550)] void Refresh();
        [DispId(-552), TypeLibFunc(64)] void AboutBox();
        [DispId(1552)] void OLEDrag();
    }

    [ComImport, Guid("9F72F14D-7B0A-41DA-9A05-C7CF0BCCC177"), CoClass(typeof(TreeViewClass))]
    public interface TreeView : ITreeView, ITreeViewEvents_Event
    {
    }

    /// <summary>
    /// ITreeViewEvents: the source interface of the tree view. No file of the part handles its events.
    /// </summary>
    [ComImport, Guid("3A516FFB-8A8E-4AB9-A4DA-DBF5214BA543")]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface ITreeViewEvents
    {
    }

    [ComVisible(false)]
    public interface ITreeViewEvents_Event
    {
    }

    /// <summary>
    /// ITabStrip: the tab strip, member for member as TabStripClass declares it.
    /// </summary>
    [ComImport, Guid("723F24EF-02EE-4307-9BD3-6CFE965F398F")]
    [TypeLibType(TypeLibTypeFlags.FDispatchable), InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface ITabStrip
    {
        [SpecialName, DispId(5)] void let_MouseIcon([In, MarshalAs(UnmanagedType.Interface), ComAliasName("stdole.IPictureDisp")] stdole.IPictureDisp ppMouseIcon);
        [SpecialName, DispId(13)] void let_ImageList([In, MarshalAs(UnmanagedType.IDispatch)] object ppImageList);
        [SpecialName, TypeLibFunc(1024), DispId(15)] void let_SelectedItem([In, MarshalAs(UnmanagedType.Struct)] ref object ppSelectedItem);
        [DispId(-550)] void Refresh();
        [DispId(1552)] void OLEDrag();
        [TypeLibFunc(64), DispId(-552)] void AboutBox();
        [DispId(22)] void DeselectAll();
    }

    [ComImport, Guid("723F24EF-02EE-4307-9BD3-6CFE965F398F"), CoClass(typeof(TabStripClass))]
    public interface TabStrip : ITabStrip, ITabStripEvents_Event
    {
    }

    /// <summary>
    /// ITabStripEvents: the source interface of the tab strip. No file of the part handles its events.
    /// </summary>
    [ComImport, Guid("D6EAC7FA-C2B7-427F-AFEC-955B8C6C4112")]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface ITabStripEvents
    {
    }

    [ComVisible(false)]
    public interface ITabStripEvents_Event
    {
    }

    /// <summary>
    /// Node: one node of a tree view. No file of the part calls a member of it.
    /// </summary>
    [ComImport, Guid("C1BC2EC1-9F94-4DF2-B67A-BC81FB1DFC21")]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface Node
    {
    }
}
