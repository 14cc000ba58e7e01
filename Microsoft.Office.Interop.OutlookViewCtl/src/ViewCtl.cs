namespace Microsoft.Office.Interop.OutlookViewCtl {
    using System.Runtime.InteropServices;
    
    
    /// <summary>
    ///ViewCtl Interface: the coclass interface, with its events
    ///</summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.GuidAttribute("1F8C36D8-DF69-4E0C-89F0-DE709E8FBE12")]
    [System.Runtime.InteropServices.CoClassAttribute(typeof(ViewCtlClass))]
    public interface ViewCtl : IViewCtl, ViewCtlEvents_Event {
    }
}
