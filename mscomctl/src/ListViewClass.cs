/*
 * Binds managed code to a licensed, creatable list view control that lives in a COM object. Every
 * member is an extern InternalCall stub, so calls go to the COM object rather than to managed
 * code, and each carries the DispId that names it on the control's dispatch interface. The let_
 * methods put property values by value; the rest call control methods such as FindItem, HitTest
 * and StartLabelEdit. Optional ref object parameters are marshaled as VARIANTs, so a caller can
 * pass any value or leave one out. Events come from the ListViewEvents source interface and reach
 * managed handlers through ListViewEvents_Event.
 */
namespace mscomctl
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    using stdole;

    /// <summary>
    /// The Guid is the class identifier used to create the COM object when this class is
    /// instantiated with new. FCanCreate allows that creation, FLicensed marks the control as
    /// needing a license to be created, and FControl marks it as an ActiveX control.
    /// ClassInterfaceType.None means no managed class interface is generated, so callers reach
    /// members through IListView, ListView and ListViewEvents_Event. Refresh and AboutBox use the
    /// standard DISPID_REFRESH (-550) and DISPID_ABOUTBOX (-552) identifiers. They are marked
    /// PreserveSig, so a failure HRESULT from them is not raised as an exception.
    /// </summary>
    [Guid("BDD1F04B-858B-11D1-B16A-00C0F0283628"), ComImport]
    [TypeLibType(TypeLibTypeFlags.FCanCreate | TypeLibTypeFlags.FLicensed | TypeLibTypeFlags.FControl), ComSourceInterfaces(typeof(mscomctl.ListViewEvents))]
    [ClassInterface(ClassInterfaceType.None)]
    public class ListViewClass : IListView, ListView, ListViewEvents_Event
    {
        #region ListView Members

        /// <summary>
        /// DropHighlight
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [TypeLibFunc(TypeLibFuncFlags.FNonBrowsable), DispId(3)]
        public virtual extern void let_DropHighlight([MarshalAs(UnmanagedType.Struct), In] ref object ppIListItem);

        /// <summary>
        /// Icons
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(6)]
        public virtual extern void let_Icons([In , MarshalAs(UnmanagedType.IDispatch)] object ppIcons);

        /// <summary>
        /// MouseIcon
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(10)]
        public virtual extern void let_MouseIcon([MarshalAs(UnmanagedType.Interface), ComAliasName("stdole.IPictureDisp"), In] stdole.IPictureDisp ppMouseIcon);

        /// <summary>
        /// SelectedItem
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [TypeLibFunc(TypeLibFuncFlags.FNonBrowsable), DispId(13)]
        public virtual extern void let_SelectedItem([In, MarshalAs(UnmanagedType.Struct)] ref object ppListItem);

        /// <summary>
        /// SmallIcons
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(14)]
        public virtual extern void let_SmallIcons([In , MarshalAs(UnmanagedType.IDispatch)] object ppImageList);
        #endregion
        #region ListView Members

        /// <summary>
        /// FindItem
        /// </summary>
        /// <returns>
        /// mscomctl.ListItem
        /// </returns>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return : MarshalAs(UnmanagedType.Interface)]
        [DispId(0x13)]
        public virtual extern ListItem FindItem([In, MarshalAs(UnmanagedType.BStr)] string sz, [In, Optional, MarshalAs(UnmanagedType.Struct)] ref object Where, [Optional, In, MarshalAs(UnmanagedType.Struct)] ref object Index, [MarshalAs(UnmanagedType.Struct), Optional, In] ref object fPartial);

        /// <summary>
        /// GetFirstVisible
        /// </summary>
        /// <returns>
        /// mscomctl.ListItem
        /// </returns>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(20)]
        public virtual extern ListItem GetFirstVisible();

        /// <summary>
        /// HitTest
        /// </summary>
        /// <returns>
        /// mscomctl.ListItem
        /// </returns>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return : MarshalAs(UnmanagedType.Interface)]
        [TypeLibFunc(TypeLibFuncFlags.FNonBrowsable), DispId(0x15)]
        public virtual extern ListItem HitTest([In] float x, [In] float y);

        /// <summary>
        /// StartLabelEdit
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x16)]
        public virtual extern void StartLabelEdit();
        #endregion
        #region ListView Members

        /// <summary>
        /// OLEDrag
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x610)]
        public virtual extern void OLEDrag();
        #endregion
        #region ListView Members

        /// <summary>
        /// Refresh
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(-550)]
        public virtual extern void Refresh();

        /// <summary>
        /// AboutBox
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(-552), TypeLibFunc(TypeLibFuncFlags.FHidden)]
        public virtual extern void AboutBox();
        #endregion
        #region ListView Members

        /// <summary>
        /// Picture
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(0x1f)]
        public virtual extern void let_Picture([ComAliasName("stdole.IPictureDisp"), In, MarshalAs(UnmanagedType.Interface)] stdole.IPictureDisp ppPictureDisp);

        /// <summary>
        /// ColumnHeaderIcons
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(0x20)]
        public virtual extern void let_ColumnHeaderIcons([In, MarshalAs(UnmanagedType.IDispatch)] object ppImageList);
        #endregion
    }
}
