namespace mscomctl
{
    using System;
    using System.Collections;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// mscomctl.ListSubItemsClass 
    /// </summary>
    [Guid("BDD1F054-858B-11D1-B16A-00C0F0283628")]
    [ClassInterface(ClassInterfaceType.None)]
    [ComImport]
    public class ListSubItemsClass : IListSubItems, ListSubItems, IEnumerable
    {
        #region ListSubItems Members

        /// <summary>
        /// Adds
        /// </summary>
        /// <returns>
        /// mscomctl.ListSubItem
        /// </returns>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return : MarshalAs(UnmanagedType.Interface)]
        [DispId(2)]
        public virtual extern ListSubItem Add([In, MarshalAs(UnmanagedType.Struct), Optional] ref object Index, [MarshalAs(UnmanagedType.Struct), Optional, In] ref object Key, [Optional, In, MarshalAs(UnmanagedType.Struct)] ref object Text, [Optional, In, MarshalAs(UnmanagedType.Struct)] ref object ReportIcon, [Optional, In, MarshalAs(UnmanagedType.Struct)] ref object ToolTipText);

        /// <summary>
        /// Clear
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(3)]
        public virtual extern void Clear();

        /// <summary>
        /// Item
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(4)]
        [return : MarshalAs(UnmanagedType.Interface)]
        public virtual extern ListSubItem get_Item([MarshalAs(UnmanagedType.Struct), In] ref object Index);

        /// <summary>
        /// Remove
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(5)]
        public virtual extern void Remove([In, MarshalAs(UnmanagedType.Struct)] ref object Index);
        #endregion

        /// <summary>
        /// Gets the enumerator
        /// </summary>
        /// <returns>
        /// Item
        /// </returns>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return : MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        [TypeLibFunc(TypeLibFuncFlags.FHidden), DispId(-4)]
        public virtual extern IEnumerator GetEnumerator();
    }
}
