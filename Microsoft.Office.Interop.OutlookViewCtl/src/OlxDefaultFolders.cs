namespace Microsoft.Office.Interop.OutlookViewCtl {
    
    
    /// <summary>
    ///The folder type that OpenSharedDefaultFolder opens
    ///</summary>
    public enum OlxDefaultFolders {
        
        olFolderInbox = 6,
    }
}
