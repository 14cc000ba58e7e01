// Stand-in for the view control's COM server inside the mail client, which is not on this
// machine. It keeps what it is set to, holds the items of the folders it is given, records the
// commands it is asked to run, and raises ViewCtlEvents to the sinks advised on its connection
// point (ConnectionPointContainer.cs). A ViewCtlClass is bound to it the way COM activation
// would (see the README).
namespace ViewCtlHost {
    using System;
    using System.Collections;
    using System.Collections.Generic;
    using System.Runtime.InteropServices;
    using Microsoft.Office.Interop.OutlookViewCtl;

    [ComVisible(true), ClassInterface(ClassInterfaceType.None)]
    public class ViewControl : Stubs.ConnectionPointContainer, IViewCtl {
        public readonly Dictionary<string, string[]> Folders = new Dictionary<string, string[]>();
        public readonly List<string> Commands = new List<string>();
        private string view;

        public ViewControl() : base(typeof(ViewCtlEvents).GUID) { }

        public string View {
            get { return view; }
            set {
                bool cancel = false;
                foreach (ViewCtlEvents sink in SinksOf<ViewCtlEvents>())
                    sink.BeforeViewSwitch(value, ref cancel);
                if (cancel)
                    return;
                view = value;
                foreach (ViewCtlEvents sink in SinksOf<ViewCtlEvents>())
                    sink.ViewSwitch();
            }
        }
        public string Folder { get; set; }
        public string Namespace { get; set; }
        /// <summary>
        /// ActiveFolder always gives null in this stub, whereas the real view control returns the
        /// folder object it is showing.
        /// </summary>
        public object ActiveFolder { get { return null; } }
        /// <summary>
        /// OutlookApplication always gives null here, unlike the real control, which returns the
        /// Outlook Application object that hosts it.
        /// </summary>
        public object OutlookApplication { get { return null; } }
        public string Restriction { get; set; }
        public bool DeferUpdate { get; set; }
        public bool Dirty { get; set; }
        public string Filter { get; set; }
        public string FilterAppend { get; set; }
        public bool EnableRowPersistance { get; set; }
        public string ViewXML { get; set; }

        private string[] Items {
            get { string[] items; return Folder != null && Folders.TryGetValue(Folder, out items) ? items : new string[0]; }
        }
        public int ItemCount { get { return Items.Length; } }
        // A view opens with its first row selected.
        public object Selection { get { return new ArrayList(Items.Length > 0 ? new[] { Items[0] } : new string[0]); } }

        public void Open() { Commands.Add("Open"); }
        public void Reply() { Commands.Add("Reply"); }
        public void ReplyAll() { Commands.Add("ReplyAll"); }
        public void Forward() { Commands.Add("Forward"); }
        public void ReplyInFolder() { Commands.Add("ReplyInFolder"); }
        public void NewDefaultItem() { Commands.Add("NewDefaultItem"); }
        public void NewOfficeDocument() { Commands.Add("NewOfficeDocument"); }
        public void SaveAs() { Commands.Add("SaveAs"); }
        public void PrintItem() { Commands.Add("PrintItem"); }
        public void FlagItem() { Commands.Add("FlagItem"); }
        public void ForceUpdate() { Commands.Add("ForceUpdate"); }
        public void Categories() { Commands.Add("Categories"); }
        public void MarkAllAsRead() { Commands.Add("MarkAllAsRead"); }
        public void GoToToday() { Commands.Add("GoToToday"); }
        public void Delete() { Commands.Add("Delete"); }
        public void AdvancedFind() { Commands.Add("AdvancedFind"); }
        public void AddressBook() { Commands.Add("AddressBook"); }
        public void MoveItem() { Commands.Add("MoveItem"); }
        public void NewForm() { Commands.Add("NewForm"); }
        public void NewMessage() { Commands.Add("NewMessage"); }
        public void NewPost() { Commands.Add("NewPost"); }
        public void NewAppointment() { Commands.Add("NewAppointment"); }
        public void NewMeetingRequest() { Commands.Add("NewMeetingRequest"); }
        public void NewTask() { Commands.Add("NewTask"); }
        public void NewTaskRequest() { Commands.Add("NewTaskRequest"); }
        public void NewContact() { Commands.Add("NewContact"); }
        public void NewJournalEntry() { Commands.Add("NewJournalEntry"); }
        public void CustomizeView() { Commands.Add("CustomizeView"); }
        public void Sort() { Commands.Add("Sort"); }
        public void GroupBy() { Commands.Add("GroupBy"); }
        public void ShowFields() { Commands.Add("ShowFields"); }
        public void CollapseAllGroups() { Commands.Add("CollapseAllGroups"); }
        public void ExpandAllGroups() { Commands.Add("ExpandAllGroups"); }
        public void CollapseGroup() { Commands.Add("CollapseGroup"); }
        public void ExpandGroup() { Commands.Add("ExpandGroup"); }
        public void AddToPFFavorites() { Commands.Add("AddToPFFavorites"); }
        public void SynchFolder() { Commands.Add("SynchFolder"); }
        public void SendAndReceive() { Commands.Add("SendAndReceive"); }
        public void MarkAsRead() { Commands.Add("MarkAsRead"); }
        public void MarkAsUnread() { Commands.Add("MarkAsUnread"); }
        public void NewNote() { Commands.Add("NewNote"); }
        public void NewDistributionList() { Commands.Add("NewDistributionList"); }
        public void SetDesignMode() { Commands.Add("SetDesignMode"); }
        public void ExplorerActivate() { Commands.Add("ExplorerActivate"); }
        public void ExplorerSelectionChange() { Commands.Add("ExplorerSelectionChange"); }
        public void ExplorerViewSwitch() { Commands.Add("ExplorerViewSwitch"); }
        public void OpenSharedDefaultFolder(string bstrRecipient, OlxDefaultFolders FolderType) { Commands.Add("OpenSharedDefaultFolder " + bstrRecipient + " " + FolderType); }
        public void AddressMessage(object pdispContainer) { Commands.Add("AddressMessage"); }
        public void AddressMeeting(object pdispContainer) { Commands.Add("AddressMeeting"); }
        public void SaveView(string ViewName) { Commands.Add("SaveView " + ViewName); }
        public void GoToDate(string newDate) { Commands.Add("GoToDate " + newDate); }
        public void RefreshFieldRegistry(FR_REFRESHOPTIONS fro) { Commands.Add("RefreshFieldRegistry " + fro); }
        public void ExplorerBeforeViewSwitch(string bStrNewView, ref bool pVarCancel) { Commands.Add("ExplorerBeforeViewSwitch " + bStrNewView); }
    }
}
