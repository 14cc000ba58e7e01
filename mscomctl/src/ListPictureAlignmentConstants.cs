namespace mscomctl
{
    using System;
    using System.Runtime.InteropServices;

    /// <summary>
    /// Microsoft Windows Common ListPictureAlignmentConstants 
    /// </summary>
    [Guid("BDD1F042-858B-11D1-B16A-00C0F0283628")]
    public enum ListPictureAlignmentConstants
    {
        /// <summary>
        /// lvwTopLeft
        /// </summary>
        lvwTopLeft = 0,
        /// <summary>
        /// lvwTopRight
        /// </summary>
        lvwTopRight = 1,
        /// <summary>
        /// lvwBottomLeft
        /// </summary>
        lvwBottomLeft = 2,
        /// <summary>
        /// lvwBottomRight
        /// </summary>
        lvwBottomRight = 3,
        /// <summary>
        /// lvwCenter
        /// </summary>
        lvwCenter = 4,
        /// <summary>
        /// lvwTile
        /// </summary>
        lvwTile = 5,
    }
}
