namespace Microsoft.Office.Interop.OutlookViewCtl {
    using System.Runtime.InteropServices;
    
    
    /// <summary>
    ///ViewCtlEvents Interface
    ///</summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.GuidAttribute("BA4CF450-EE13-11D3-8C45-00C04F4C517C")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
    [System.Runtime.InteropServices.InterfaceTypeAttribute(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIDispatch)]
    public interface ViewCtlEvents {
        
        /// <summary>
        ///DispIdAttribute Applied
        ///</summary>
        [System.Runtime.InteropServices.DispIdAttribute(4)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void BeforeViewSwitch([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string newView, 
                    [System.Runtime.InteropServices.InAttribute()] ref bool Cancel);
        
        /// <summary>
        ///DispIdAttribute Applied
        ///</summary>
        [System.Runtime.InteropServices.DispIdAttribute(5)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void ViewSwitch();
        
        /// <summary>
        ///DispIdAttribute Applied
        ///</summary>
        [System.Runtime.InteropServices.DispIdAttribute(6)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Activate();
        
        /// <summary>
        ///DispIdAttribute Applied
        ///</summary>
        [System.Runtime.InteropServices.DispIdAttribute(7)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void SelectionChange();
    }
    
    /// <summary>
    ///ViewCtlEvents_BeforeViewSwitchEventHandler Delegate
    ///</summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void ViewCtlEvents_BeforeViewSwitchEventHandler([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string newView, [System.Runtime.InteropServices.InAttribute()] ref bool Cancel);
    
    /// <summary>
    ///ViewCtlEvents_ViewSwitchEventHandler Delegate
    ///</summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void ViewCtlEvents_ViewSwitchEventHandler();
    
    /// <summary>
    ///ViewCtlEvents_ActivateEventHandler Delegate
    ///</summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void ViewCtlEvents_ActivateEventHandler();
    
    /// <summary>
    ///ViewCtlEvents_SelectionChangeEventHandler Delegate
    ///</summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void ViewCtlEvents_SelectionChangeEventHandler();
}
