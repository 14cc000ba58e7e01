/*
 * Exposes the control's four events as .NET events. The attribute ties them to ViewCtlEvents and
 * to ViewCtlEvents_EventProvider, which turns each += and -= into an advise or an unadvise.
 */
namespace Microsoft.Office.Interop.OutlookViewCtl {
    using System.Runtime.InteropServices;
    
    
    /// <summary>
    ///ViewCtlEvents_Event Interface: the control's events as .NET events, reached through
    ///ViewCtlEvents_EventProvider
    ///</summary>
    [System.Runtime.InteropServices.ComEventInterfaceAttribute(typeof(ViewCtlEvents), typeof(ViewCtlEvents_EventProvider))]
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FHidden)]
    public interface ViewCtlEvents_Event {
        
        /// <summary>
        /// This is the only event whose handler can answer back, by setting Cancel by reference.
        /// </summary>
        event ViewCtlEvents_BeforeViewSwitchEventHandler BeforeViewSwitch;
        
        event ViewCtlEvents_ViewSwitchEventHandler ViewSwitch;
        
        event ViewCtlEvents_ActivateEventHandler Activate;
        
        event ViewCtlEvents_SelectionChangeEventHandler SelectionChange;
    }
}
