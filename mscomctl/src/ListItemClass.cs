namespace mscomctl
{
    using stdole;
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// mscomctl.ListItemClass 
    /// </summary>
    [ComImport]
    [Guid("BDD1F04F-858B-11D1-B16A-00C0F0283628")]
    [ClassInterface(ClassInterfaceType.None)]
    public class ListItemClass : IListItem, ListItem
    {
        #region ListItem Members

        /// <summary>
        /// Tag
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(9)]
        public virtual extern void let_Tag([In, MarshalAs(UnmanagedType.Struct)] object pvTag);

        /// <summary>
        /// CreateDragImage
        /// </summary>
        /// <returns>
        /// IPictureDisp
        /// </returns>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return : MarshalAs(UnmanagedType.Interface)]
        [return : ComAliasName("stdole.IPictureDisp")]
        [DispId(14)]
        public virtual extern IPictureDisp CreateDragImage();

        /// <summary>
        /// EnsureVisible
        /// </summary>
        /// <returns>
        /// boolean
        /// </returns>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(15)]
        public virtual extern bool EnsureVisible();
        #endregion
    }
}
