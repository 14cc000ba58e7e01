namespace Microsoft.Office.Interop.OutlookViewCtl {
    
    
    /// <summary>
    ///The options of RefreshFieldRegistry
    ///</summary>
    public enum FR_REFRESHOPTIONS {
    }
}
