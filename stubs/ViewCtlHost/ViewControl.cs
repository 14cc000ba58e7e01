// Stand-in for the view control's COM server inside the mail client, which is not on this
// machine. It keeps what it is set to, holds the items of the folders it is given, records the
// commands it is asked to run, and raises ViewCtlEvents to the sinks advised on its connection
// point. A ViewCtlClass is bound to it the way COM activation would (see the README).
namespace ViewCtlHost {
    using System;
    using System.Collections;
    using System.Collections.Generic;
    using System.Runtime.InteropServices;
    using Microsoft.Office.Interop.OutlookViewCtl;

    [ComVisible(true), ClassInterface(ClassInterfaceType.None)]
    public class ViewControl : IViewCtl, UCOMIConnectionPointContainer, UCOMIConnectionPoint {
        public readonly Dictionary<string, string[]> Folders = new Dictionary<string, string[]>();
        public readonly List<string> Commands = new List<string>();
        public readonly Dictionary<int, ViewCtlEvents> Sinks = new Dictionary<int, ViewCtlEvents>();
        public int FindConnectionPointCalls;
        private int nextCookie;
        private string view;

        public string View {
            get { return view; }
            set {
                bool cancel = false;
                foreach (ViewCtlEvents sink in new List<ViewCtlEvents>(Sinks.Values))
                    sink.BeforeViewSwitch(value, ref cancel);
                if (cancel)
                    return;
                view = value;
                foreach (ViewCtlEvents sink in new List<ViewCtlEvents>(Sinks.Values))
                    sink.ViewSwitch();
            }
        }
        public string Folder { get; set; }
        public string Namespace { get; set; }
        public object ActiveFolder { get { return null; } }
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

        // The connection point is handed out as a real COM wrapper, as COM would, so that the
        // provider can release it.
        public void FindConnectionPoint(ref Guid riid, out UCOMIConnectionPoint ppCP) {
            if (riid != typeof(ViewCtlEvents).GUID)
                throw new COMException("No such connection point", unchecked((int)0x80040200));
            FindConnectionPointCalls++;
            ppCP = (UCOMIConnectionPoint)Marshal.GetTypedObjectForIUnknown(Marshal.GetIUnknownForObject(this), Type.GetType("System.__ComObject"));
        }
        public void EnumConnectionPoints(out UCOMIEnumConnectionPoints ppEnum) { throw new NotImplementedException(); }
        public void GetConnectionInterface(out Guid pIID) { pIID = typeof(ViewCtlEvents).GUID; }
        public void GetConnectionPointContainer(out UCOMIConnectionPointContainer ppCPC) { ppCPC = this; }
        public void Advise(object pUnkSink, out int pdwCookie) {
            pdwCookie = ++nextCookie;
            Sinks.Add(pdwCookie, (ViewCtlEvents)pUnkSink);
        }
        public void Unadvise(int dwCookie) { Sinks.Remove(dwCookie); }
        public void EnumConnections(out UCOMIEnumConnections ppEnum) { throw new NotImplementedException(); }
    }
}
