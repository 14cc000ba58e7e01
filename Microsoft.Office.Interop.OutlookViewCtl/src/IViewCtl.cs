/*
 * Declares the view control's dispatch interface. Every property and command is invoked late-bound
 * by its DispId, and the marshaling attributes set how each value crosses: strings as BSTR and
 * object results as IDispatch. ViewCtl joins it with the events as the coclass interface for
 * ViewCtlClass, so each DispId here has to stay the one the control answers to.
 */
namespace Microsoft.Office.Interop.OutlookViewCtl {
    using System.Runtime.InteropServices;
    
    
    /// <summary>
    ///IViewCtl Interface: the control's dispatch interface, member for member as ViewCtlClass
    ///declares it, so that each call reaches the control by the same DispId. The GUID is a new one.
    ///</summary>
    [ComImport, Guid("1F8C36D8-DF69-4E0C-89F0-DE709E8FBE12")]
    [TypeLibType(TypeLibTypeFlags.FDispatchable), InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface IViewCtl {
        /// <summary>
        /// A getter and setter share one DispId; a dispatch call tells get from put by its invoke
        /// kind, not by a separate id.
        /// </summary>
        [DispId(1)] string View { [DispId(1)] [return: MarshalAs(UnmanagedType.BStr)] get; [DispId(1)] [param: In, MarshalAs(UnmanagedType.BStr)] set; }
        [DispId(2)] string Folder { [DispId(2)] [return: MarshalAs(UnmanagedType.BStr)] get; [DispId(2)] [param: In, MarshalAs(UnmanagedType.BStr)] set; }
        [DispId(3)] string Namespace { [DispId(3)] [return: MarshalAs(UnmanagedType.BStr)] get; [DispId(3)] [param: In, MarshalAs(UnmanagedType.BStr)] set; }
        /// <summary>
        /// This property and the next are get-only and return IDispatch, so callers receive a plain
        /// object to cast or call late-bound.
        /// </summary>
        [DispId(4)] object ActiveFolder { [DispId(4)] [return: MarshalAs(UnmanagedType.IDispatch)] get; }
        [DispId(5)] object OutlookApplication { [DispId(5)] [return: MarshalAs(UnmanagedType.IDispatch)] get; }
        [DispId(6)] string Restriction { [DispId(6)] [return: MarshalAs(UnmanagedType.BStr)] get; [DispId(6)] [param: In, MarshalAs(UnmanagedType.BStr)] set; }
        /// <summary>
        /// With no MarshalAs, a bool on a COM interface crosses as VARIANT_BOOL, so true is sent as
        /// -1 rather than 1.
        /// </summary>
        [DispId(7)] bool DeferUpdate { [DispId(7)] get; [DispId(7)] [param: In] set; }
        /// <summary>
        /// DispIds 8 to 47 run without gaps, one for each command that takes no arguments and
        /// returns nothing.
        /// </summary>
        [DispId(8)] void Open();
        [DispId(9)] void Reply();
        [DispId(10)] void ReplyAll();
        [DispId(11)] void Forward();
        [DispId(12)] void ReplyInFolder();
        [DispId(13)] void NewDefaultItem();
        [DispId(14)] void NewOfficeDocument();
        [DispId(15)] void SaveAs();
        [DispId(16)] void PrintItem();
        [DispId(17)] void FlagItem();
        [DispId(18)] void ForceUpdate();
        [DispId(19)] void Categories();
        [DispId(20)] void MarkAllAsRead();
        [DispId(21)] void GoToToday();
        [DispId(22)] void Delete();
        [DispId(23)] void AdvancedFind();
        [DispId(24)] void AddressBook();
        [DispId(25)] void MoveItem();
        [DispId(26)] void NewForm();
        [DispId(27)] void NewMessage();
        [DispId(28)] void NewPost();
        [DispId(29)] void NewAppointment();
        [DispId(30)] void NewMeetingRequest();
        [DispId(31)] void NewTask();
        [DispId(32)] void NewTaskRequest();
        [DispId(33)] void NewContact();
        [DispId(34)] void NewJournalEntry();
        [DispId(35)] void CustomizeView();
        [DispId(36)] void Sort();
        [DispId(37)] void GroupBy();
        [DispId(38)] void ShowFields();
        [DispId(39)] void CollapseAllGroups();
        [DispId(40)] void ExpandAllGroups();
        [DispId(41)] void CollapseGroup();
        [DispId(42)] void ExpandGroup();
        [DispId(43)] void AddToPFFavorites();
        [DispId(44)] void SynchFolder();
        [DispId(45)] void SendAndReceive();
        [DispId(46)] void MarkAsRead();
        [DispId(47)] void MarkAsUnread();
        /// <summary>
        /// The recipient crosses as a BSTR and FolderType as OlxDefaultFolders, whose only member
        /// here is olFolderInbox.
        /// </summary>
        [DispId(48)] void OpenSharedDefaultFolder([In, MarshalAs(UnmanagedType.BStr)] string bstrRecipient, [In] OlxDefaultFolders FolderType);
        [DispId(49)] void NewNote();
        [DispId(50)] void NewDistributionList();
        /// <summary>
        /// FHidden keeps this member out of type-library browsers, but it stays callable by its
        /// DispId.
        /// </summary>
        [DispId(51), TypeLibFunc(TypeLibFuncFlags.FHidden)] void AddressMessage([In, MarshalAs(UnmanagedType.IDispatch)] object pdispContainer);
        [DispId(52), TypeLibFunc(TypeLibFuncFlags.FHidden)] void AddressMeeting([In, MarshalAs(UnmanagedType.IDispatch)] object pdispContainer);
        [DispId(53)] bool Dirty { [DispId(53), TypeLibFunc(TypeLibFuncFlags.FHidden)] get; [DispId(53), TypeLibFunc(TypeLibFuncFlags.FHidden)] [param: In] set; }
        [DispId(54), TypeLibFunc(TypeLibFuncFlags.FHidden)] void SaveView([In, MarshalAs(UnmanagedType.BStr)] string ViewName);
        [DispId(55), TypeLibFunc(TypeLibFuncFlags.FHidden)] void SetDesignMode();
        /// <summary>
        /// DispIds 56 to 59, 61, 62 and 69 are unused here, so the numbering resumes at 60, 63 and
        /// 70. newDate is a string, not a date type.
        /// </summary>
        [DispId(60)] void GoToDate([In, MarshalAs(UnmanagedType.BStr)] string newDate);
        [DispId(63)] string Filter { [DispId(63)] [return: MarshalAs(UnmanagedType.BStr)] get; [DispId(63)] [param: In, MarshalAs(UnmanagedType.BStr)] set; }
        [DispId(64)] string FilterAppend { [DispId(64)] [return: MarshalAs(UnmanagedType.BStr)] get; [DispId(64)] [param: In, MarshalAs(UnmanagedType.BStr)] set; }
        [DispId(65)] int ItemCount { [DispId(65)] get; }
        /// <summary>
        /// FR_REFRESHOPTIONS declares no members, so a caller can pass only a cast value such as
        /// default(FR_REFRESHOPTIONS). ComAliasName keeps the type-library name of the parameter
        /// type.
        /// </summary>
        [DispId(66), TypeLibFunc(TypeLibFuncFlags.FHidden)] void RefreshFieldRegistry([In, ComAliasName("Microsoft.Office.Interop.OutlookViewCtl.FR_REFRESHOPTIONS")] FR_REFRESHOPTIONS fro);
        [DispId(67)] bool EnableRowPersistance { [DispId(67)] get; [DispId(67)] [param: In] set; }
        [DispId(68)] object Selection { [DispId(68)] [return: MarshalAs(UnmanagedType.IDispatch)] get; }
        [DispId(70)] string ViewXML { [DispId(70)] [return: MarshalAs(UnmanagedType.BStr)] get; [DispId(70)] [param: In, MarshalAs(UnmanagedType.BStr)] set; }
        /// <summary>
        /// These four hidden members use DispIds far above the rest and are declared out of numeric
        /// order. On a dispatch-only interface that order has no effect, because each call goes by
        /// DispId.
        /// </summary>
        [DispId(61441), TypeLibFunc(TypeLibFuncFlags.FHidden)] void ExplorerActivate();
        [DispId(61447), TypeLibFunc(TypeLibFuncFlags.FHidden)] void ExplorerSelectionChange();
        [DispId(61444), TypeLibFunc(TypeLibFuncFlags.FHidden)] void ExplorerViewSwitch();
        /// <summary>
        /// pVarCancel is passed by reference, so a value the control writes into it comes back to
        /// the caller.
        /// </summary>
        [DispId(61445), TypeLibFunc(TypeLibFuncFlags.FHidden)] void ExplorerBeforeViewSwitch([MarshalAs(UnmanagedType.BStr)] string bStrNewView, ref bool pVarCancel);
    }
}
