namespace mscomctl
{
    using stdole;
    using System;
    using System.Collections;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// mscomctl.ListItemsClass 
    /// </summary>
    [Guid("BDD1F04D-858B-11D1-B16A-00C0F0283628")]
    [ClassInterface(ClassInterfaceType.None)]
    [ComImport]
    public class ListItemsClass : IListItems, ListItems, IEnumerable
    {
        #region ListItems Members

        /// <summary>
        /// Adds
        /// </summary>
        /// <returns>
        /// mscomctl.ListItem
        /// </returns>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(2)]
        [return : MarshalAs(UnmanagedType.Interface)]
        public virtual extern ListItem Add([In, Optional, MarshalAs(UnmanagedType.Struct)] ref object Index, [In, MarshalAs(UnmanagedType.Struct), Optional] ref object Key, [In, MarshalAs(UnmanagedType.Struct), Optional] ref object Text, [In, MarshalAs(UnmanagedType.Struct), Optional] ref object Icon, [In, MarshalAs(UnmanagedType.Struct), Optional] ref object SmallIcon);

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
        public virtual extern ListItem get_Item([MarshalAs(UnmanagedType.Struct), In] ref object Index);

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
        [DispId(-4), TypeLibFunc(TypeLibFuncFlags.FHidden)]
        public virtual extern IEnumerator GetEnumerator();
    }
}
