namespace mscomctl
{
    using System;
    using System.Runtime.InteropServices;

    /// <summary>
    /// Microsoft Windows Common ListTextBackgroundConstants 
    /// </summary>
    [Guid("BDD1F040-858B-11D1-B16A-00C0F0283628")]
    public enum ListTextBackgroundConstants
    {
        /// <summary>
        /// lvwTransparent
        /// </summary>
        lvwTransparent = 0,
        /// <summary>
        /// lvwOpaque
        /// </summary>
        lvwOpaque = 1,
    }
}
