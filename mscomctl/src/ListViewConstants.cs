namespace mscomctl
{
    using System;
    using System.Runtime.InteropServices;

    /// <summary>
    /// Microsoft Windows Common ListViewConstants 
    /// </summary>
    [Guid("BDD1F045-858B-11D1-B16A-00C0F0283628")]
    public enum ListViewConstants
    {
        /// <summary>
        /// lvwIcon
        /// </summary>
        lvwIcon = 0,
        /// <summary>
        /// lvwSmallIcon
        /// </summary>
        lvwSmallIcon = 1,
        /// <summary>
        /// lvwList
        /// </summary>
        lvwList = 2,
        /// <summary>
        /// lvwReport
        /// </summary>
        lvwReport = 3,
    }
}
