namespace mscomctl
{
    using System;
    using System.Reflection;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// mscomctl.ListSubItemClass 
    /// </summary>
    [Guid("BDD1F056-858B-11D1-B16A-00C0F0283628")]
    [ClassInterface(ClassInterfaceType.None)]
    [ComImport, DefaultMember("Default")]
    public class ListSubItemClass : IListSubItem, ListSubItem
    {
        #region ListSubItem Members

        /// <summary>
        /// Tag
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(8)]
        public virtual extern void let_Tag([In, MarshalAs(UnmanagedType.Struct)] object pvTag);
        #endregion
    }
}
