namespace mscomctl
{
    using System;
    using System.Runtime.InteropServices;

    /// <summary>
    /// Microsoft Windows Common ListSortOrderConstants 
    /// </summary>
    [Guid("BDD1F044-858B-11D1-B16A-00C0F0283628")]
    public enum ListSortOrderConstants
    {
        /// <summary>
        /// lvwAscending
        /// </summary>
        lvwAscending = 0,
        /// <summary>
        /// lvwDescending
        /// </summary>
        lvwDescending = 1,
    }
}
