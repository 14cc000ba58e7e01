/*
 * Declares the managed COM view of the list view control and its collections: list items,
 * sub-items and image-list images. Each dispatch interface lists its members by DispId, and a
 * late-bound call is matched by these IDs, not by the method names. Each bare-named interface
 * repeats its partner's Guid and names a CoClass, so C# can write new ListItems() to create that
 * class. The members return these bare-named interfaces. The event interfaces are empty, so no
 * event can be hooked through them.
 */
namespace mscomctl
{
    using System;
    using System.Collections;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    using stdole;

    /// <summary>
    /// IListView: the list view's dispatch interface, member for member as ListViewClass declares it.
    /// </summary>
    [ComImport, Guid("E847EBEF-7870-41CD-BC84-F2B8C46A475D")]
    [TypeLibType(TypeLibTypeFlags.FDispatchable), InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface IListView
    {
        /// <summary>
        /// A let_ method assigns a property by value through its DispId; DropHighlight takes its
        /// item as a VARIANT passed by reference, and FNonBrowsable keeps it out of a property
        /// browser.
        /// </summary>
        [SpecialName, TypeLibFunc(TypeLibFuncFlags.FNonBrowsable), DispId(3)] void let_DropHighlight([MarshalAs(UnmanagedType.Struct), In] ref object ppIListItem);
        /// <summary>
        /// Image lists pass as plain IDispatch objects rather than a typed interface, so any
        /// dispatch object compiles here and the control decides at run time what it accepts.
        /// </summary>
        [SpecialName, DispId(6)] void let_Icons([In, MarshalAs(UnmanagedType.IDispatch)] object ppIcons);
        [SpecialName, DispId(10)] void let_MouseIcon([MarshalAs(UnmanagedType.Interface), ComAliasName("stdole.IPictureDisp"), In] stdole.IPictureDisp ppMouseIcon);
        [SpecialName, TypeLibFunc(TypeLibFuncFlags.FNonBrowsable), DispId(13)] void let_SelectedItem([In, MarshalAs(UnmanagedType.Struct)] ref object ppListItem);
        [SpecialName, DispId(14)] void let_SmallIcons([In, MarshalAs(UnmanagedType.IDispatch)] object ppImageList);
        /// <summary>
        /// 0x13 is 19. Where, Index and fPartial are optional VARIANTs; a caller omits one by
        /// passing Type.Missing. The tests pass 3 as Index to start at the third item, 1 as
        /// fPartial for a prefix match, and expect null when nothing matches.
        /// </summary>
        [DispId(0x13)] [return: MarshalAs(UnmanagedType.Interface)] ListItem FindItem([In, MarshalAs(UnmanagedType.BStr)] string sz, [In, Optional, MarshalAs(UnmanagedType.Struct)] ref object Where, [Optional, In, MarshalAs(UnmanagedType.Struct)] ref object Index, [MarshalAs(UnmanagedType.Struct), Optional, In] ref object fPartial);
        [DispId(20)] [return: MarshalAs(UnmanagedType.Interface)] ListItem GetFirstVisible();
        /// <summary>
        /// The tests compute y from multiples of Host.Control.RowHeight; 0x15 is 21.
        /// </summary>
        [TypeLibFunc(TypeLibFuncFlags.FNonBrowsable), DispId(0x15)] [return: MarshalAs(UnmanagedType.Interface)] ListItem HitTest([In] float x, [In] float y);
        [DispId(0x16)] void StartLabelEdit();
        /// <summary>
        /// 0x610 is 1552, the DispId OLEDrag has on the other controls of this library.
        /// </summary>
        [DispId(0x610)] void OLEDrag();
        /// <summary>
        /// -550 and -552 are the standard dispatch IDs for Refresh and AboutBox.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig), DispId(-550)] void Refresh();
        [MethodImpl(MethodImplOptions.PreserveSig), DispId(-552), TypeLibFunc(TypeLibFuncFlags.FHidden)] void AboutBox();
        [SpecialName, DispId(0x1f)] void let_Picture([ComAliasName("stdole.IPictureDisp"), In, MarshalAs(UnmanagedType.Interface)] stdole.IPictureDisp ppPictureDisp);
        [SpecialName, DispId(0x20)] void let_ColumnHeaderIcons([In, MarshalAs(UnmanagedType.IDispatch)] object ppImageList);
    }

    /// <summary>
    /// CoClass links this type to ListViewClass. It also inherits the event interface, which
    /// declares nothing.
    /// </summary>
    [ComImport, Guid("E847EBEF-7870-41CD-BC84-F2B8C46A475D"), CoClass(typeof(ListViewClass))]
    public interface ListView : IListView, ListViewEvents_Event
    {
    }

    /// <summary>
    /// ListViewEvents: the list view's source interface. No file of the part handles its events.
    /// </summary>
    [ComImport, Guid("62A1DC0D-25ED-43E1-ADA8-25BCF2914DEB")]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface ListViewEvents
    {
    }

    /// <summary>
    /// ComVisible(false) keeps this managed-only interface out of COM.
    /// </summary>
    [ComVisible(false)]
    public interface ListViewEvents_Event
    {
    }

    /// <summary>
    /// IListItems: the list view's items, member for member as ListItemsClass declares them.
    /// </summary>
    [ComImport, Guid("993A4638-EDB3-4DC8-930E-E438F8E6202F")]
    [TypeLibType(TypeLibTypeFlags.FDispatchable), InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface IListItems
    {
        /// <summary>
        /// All five arguments are optional VARIANTs passed by reference but marked In, so anything
        /// the control writes into them is not copied back. The tests expect a missing Index to
        /// append and Index n to insert at position n, counted from 1.
        /// </summary>
        [DispId(2)] [return: MarshalAs(UnmanagedType.Interface)] ListItem Add([In, Optional, MarshalAs(UnmanagedType.Struct)] ref object Index, [In, MarshalAs(UnmanagedType.Struct), Optional] ref object Key, [In, MarshalAs(UnmanagedType.Struct), Optional] ref object Text, [In, MarshalAs(UnmanagedType.Struct), Optional] ref object Icon, [In, MarshalAs(UnmanagedType.Struct), Optional] ref object SmallIcon);
        [DispId(3)] void Clear();
        /// <summary>
        /// Index is a position from 1 or a string key. Only a getter is declared, so items cannot
        /// be replaced through this interface, unlike IImages.
        /// </summary>
        [SpecialName, DispId(4)] [return: MarshalAs(UnmanagedType.Interface)] ListItem get_Item([MarshalAs(UnmanagedType.Struct), In] ref object Index);
        [DispId(5)] void Remove([In, MarshalAs(UnmanagedType.Struct)] ref object Index);
        /// <summary>
        /// DispId -4 is the standard _NewEnum. The custom marshaler turns the IEnumVARIANT returned
        /// into an IEnumerator, so foreach works on the collection.
        /// </summary>
        [DispId(-4), TypeLibFunc(TypeLibFuncFlags.FHidden)] [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")] IEnumerator GetEnumerator();
    }

    [ComImport, Guid("993A4638-EDB3-4DC8-930E-E438F8E6202F"), CoClass(typeof(ListItemsClass))]
    public interface ListItems : IListItems
    {
    }

    /// <summary>
    /// IListItem: one list item, member for member as ListItemClass declares it.
    /// </summary>
    [ComImport, Guid("8004E328-937B-4D18-B3DB-6F30016B4EBA")]
    [TypeLibType(TypeLibTypeFlags.FDispatchable), InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface IListItem
    {
        /// <summary>
        /// Tag is put by value as a VARIANT, so a number or a string can be stored alike.
        /// </summary>
        [SpecialName, DispId(9)] void let_Tag([In, MarshalAs(UnmanagedType.Struct)] object pvTag);
        [DispId(14)] [return: MarshalAs(UnmanagedType.Interface), ComAliasName("stdole.IPictureDisp")] IPictureDisp CreateDragImage();
        [DispId(15)] bool EnsureVisible();
    }

    [ComImport, Guid("8004E328-937B-4D18-B3DB-6F30016B4EBA"), CoClass(typeof(ListItemClass))]
    public interface ListItem : IListItem
    {
    }

    /// <summary>
    /// IListSubItems: a list item's sub-items, member for member as ListSubItemsClass declares them.
    /// </summary>
    [ComImport, Guid("A1CC74C9-9795-4D83-B9D9-E8690191BFFC")]
    [TypeLibType(TypeLibTypeFlags.FDispatchable), InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface IListSubItems
    {
        /// <summary>
        /// Same shape as IListItems.Add, but the last two optional arguments are ReportIcon and
        /// ToolTipText.
        /// </summary>
        [DispId(2)] [return: MarshalAs(UnmanagedType.Interface)] ListSubItem Add([In, MarshalAs(UnmanagedType.Struct), Optional] ref object Index, [MarshalAs(UnmanagedType.Struct), Optional, In] ref object Key, [Optional, In, MarshalAs(UnmanagedType.Struct)] ref object Text, [Optional, In, MarshalAs(UnmanagedType.Struct)] ref object ReportIcon, [Optional, In, MarshalAs(UnmanagedType.Struct)] ref object ToolTipText);
        [DispId(3)] void Clear();
        [SpecialName, DispId(4)] [return: MarshalAs(UnmanagedType.Interface)] ListSubItem get_Item([MarshalAs(UnmanagedType.Struct), In] ref object Index);
        [DispId(5)] void Remove([In, MarshalAs(UnmanagedType.Struct)] ref object Index);
        [TypeLibFunc(TypeLibFuncFlags.FHidden), DispId(-4)] [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")] IEnumerator GetEnumerator();
    }

    [ComImport, Guid("A1CC74C9-9795-4D83-B9D9-E8690191BFFC"), CoClass(typeof(ListSubItemsClass))]
    public interface ListSubItems : IListSubItems
    {
    }

    /// <summary>
    /// IListSubItem: one sub-item, member for member as ListSubItemClass declares it.
    /// </summary>
    [ComImport, Guid("A1274F81-7FF8-41C8-9F43-C7F576575470")]
    [TypeLibType(TypeLibTypeFlags.FDispatchable), InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface IListSubItem
    {
        [SpecialName, DispId(8)] void let_Tag([In, MarshalAs(UnmanagedType.Struct)] object pvTag);
    }

    [ComImport, Guid("A1274F81-7FF8-41C8-9F43-C7F576575470"), CoClass(typeof(ListSubItemClass))]
    public interface ListSubItem : IListSubItem
    {
    }

    /// <summary>
    /// IImages: an image list's images, member for member as ListImagesClass declares them.
    /// </summary>
    [ComImport, Guid("4FA5F4A5-FF85-45F0-A596-CC790A8DB3A1")]
    [TypeLibType(TypeLibTypeFlags.FDispatchable), InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface IImages
    {
        /// <summary>
        /// Picture is an untyped VARIANT, so nothing at compile time requires a picture object.
        /// </summary>
        [DispId(2)] [return: MarshalAs(UnmanagedType.Interface)] ListImage Add([In, MarshalAs(UnmanagedType.Struct), Optional] ref object Index, [In, MarshalAs(UnmanagedType.Struct), Optional] ref object Key, [In, MarshalAs(UnmanagedType.Struct), Optional] ref object Picture);
        [DispId(3)] void Clear();
        [SpecialName, DispId(4)] [return: MarshalAs(UnmanagedType.Interface)] ListImage get_Item([In, MarshalAs(UnmanagedType.Struct)] ref object Index);
        /// <summary>
        /// Shares DispId 4 with get_Item: this is the put half of Item, replacing the image at a
        /// position or key.
        /// </summary>
        [SpecialName, DispId(4)] void set_Item([In, MarshalAs(UnmanagedType.Struct)] ref object Index, [In, MarshalAs(UnmanagedType.Interface)] ListImage Item);
        [DispId(5)] void Remove([In, MarshalAs(UnmanagedType.Struct)] ref object Index);
        [DispId(-4), TypeLibFunc(TypeLibFuncFlags.FHidden)] [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")] IEnumerator GetEnumerator();
    }

    /// <summary>
    /// Derives from IImages; CoClass links it to ListImagesClass.
    /// </summary>
    [ComImport, Guid("4FA5F4A5-FF85-45F0-A596-CC790A8DB3A1"), CoClass(typeof(ListImagesClass))]
    public interface ListImages : IImages
    {
    }

    /// <summary>
    /// ListImage: one image of an image list. No file of the part calls a member of it.
    /// </summary>
    [ComImport, Guid("18B3D529-9F3B-4532-8234-07AAF92585A6")]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface ListImage
    {
    }
}
