namespace mscomctl
{
    using System;
    using System.Collections;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// mscomctl.ListImagesClass 
    /// </summary>
    [Guid("2C247F25-8591-11D1-B16A-00C0F0283628")]
    [ComImport, ClassInterface(ClassInterfaceType.None)]
    public class ListImagesClass : IImages, ListImages, IEnumerable
    {
        #region ListImages Members

        /// <summary>
        /// Adds
        /// </summary>
        /// <returns>
        /// mscomctl.ListImage
        /// </returns>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return : MarshalAs(UnmanagedType.Interface)]
        [DispId(2)]
        public virtual extern ListImage Add([In, MarshalAs(UnmanagedType.Struct), Optional] ref object Index, [In, MarshalAs(UnmanagedType.Struct), Optional] ref object Key, [In, MarshalAs(UnmanagedType.Struct), Optional] ref object Picture);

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
        public virtual extern ListImage get_Item([In, MarshalAs(UnmanagedType.Struct)] ref object Index);

        /// <summary>
        /// Sets the item
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(4)]
        public virtual extern void set_Item([In, MarshalAs(UnmanagedType.Struct)] ref object Index, [In, MarshalAs(UnmanagedType.Interface)] ListImage Item);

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
