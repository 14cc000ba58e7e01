/*
 * Receives the control's ViewCtlEvents calls for one advised handler and forwards each call to its
 * delegate field when that field is set.
 */
namespace Microsoft.Office.Interop.OutlookViewCtl {
    using System.Runtime.InteropServices;
    
    
    /// <summary>
    ///The sink that the provider advises for one handler: the control calls it through
    ///ViewCtlEvents, and it calls the handler that is set.
    ///</summary>
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    internal sealed class ViewCtlEvents_SinkHelper : ViewCtlEvents {
        
        /// <summary>
        /// The provider sets exactly one of these four fields per sink, so the other three calls
        /// reaching this sink do nothing.
        /// </summary>
        public ViewCtlEvents_BeforeViewSwitchEventHandler m_BeforeViewSwitchDelegate;
        
        public ViewCtlEvents_ViewSwitchEventHandler m_ViewSwitchDelegate;
        
        public ViewCtlEvents_ActivateEventHandler m_ActivateDelegate;
        
        public ViewCtlEvents_SelectionChangeEventHandler m_SelectionChangeDelegate;
        
        /// <summary>
        /// Advise writes this in the provider's Add, and Remove passes it back to Unadvise.
        /// </summary>
        public int m_dwCookie;
        
        /// <summary>
        /// Cancel goes through by reference, so the control reads whatever value the handler
        /// writes.
        /// </summary>
        public void BeforeViewSwitch(string newView, ref bool Cancel) {
            if (m_BeforeViewSwitchDelegate != null)
                m_BeforeViewSwitchDelegate(newView, ref Cancel);
        }
        
        public void ViewSwitch() {
            if (m_ViewSwitchDelegate != null)
                m_ViewSwitchDelegate();
        }
        
        public void Activate() {
            if (m_ActivateDelegate != null)
                m_ActivateDelegate();
        }
        
        public void SelectionChange() {
            if (m_SelectionChangeDelegate != null)
                m_SelectionChangeDelegate();
        }
    }
}
