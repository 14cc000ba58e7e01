namespace mscomctl
{
    using System;
    using System.Runtime.InteropServices;

    /// <summary>
    /// Microsoft Windows Common ListLabelEditConstants 
    /// </summary>
    [Guid("BDD1F043-858B-11D1-B16A-00C0F0283628")]
    public enum ListLabelEditConstants
    {
        /// <summary>
        /// lvwAutomatic
        /// </summary>
        lvwAutomatic = 0,
        /// <summary>
        /// lvwManual
        /// </summary>
        lvwManual = 1,
    }
}
