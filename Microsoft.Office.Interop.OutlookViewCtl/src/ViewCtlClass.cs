/*
 * Wraps a COM view control so managed code can create it, drive it and listen to its events. Every
 * property and method of ViewCtlClass is extern with InternalCall and has no managed body. The
 * runtime forwards each call to the one COM object behind the instance, choosing the member by the
 * number in its DispIdAttribute. It converts arguments as the MarshalAs attributes direct: strings
 * as BSTR, objects as IDispatch, and bool by default as VARIANT_BOOL. Events flow the other way:
 * adding a handler to one of the four events subscribes to the ViewCtlEvents source interface, and
 * the control calls back with arguments matching that interface's methods.
 */
namespace Microsoft.Office.Interop.OutlookViewCtl {
    using System.Runtime.InteropServices;
    
    
    /// <summary>
    /// Marks the class as implemented in COM rather than in managed code. Constructing it with new
    /// asks COM to activate the class whose identifier is given in GuidAttribute, and the instance
    /// then acts as a runtime-callable wrapper for that object. ClassInterfaceType.None means no
    /// class interface is built, so COM sees the object only through the interfaces in its base
    /// list. ComSourceInterfacesAttribute takes a null-separated list that ends in two nulls. Here
    /// that list names one source interface, ViewCtlEvents, which the runtime uses to hook up the
    /// events declared at the end of the class.
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FCanCreate)]
    [System.Runtime.InteropServices.ComSourceInterfacesAttribute("Microsoft.Office.Interop.OutlookViewCtl.ViewCtlEvents\0\0")]
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    [System.Runtime.InteropServices.GuidAttribute("0006F063-0000-0000-C000-000000000046")]
    public class ViewCtlClass : IViewCtl, ViewCtl, ViewCtlEvents_Event {
        
        /// <summary>
        ///DispIdAttribute Applied
        ///</summary>
        [System.Runtime.InteropServices.DispIdAttribute(1)]
        public virtual extern string View {
            // The getter and setter carry the same dispatch ID 1 as the property because COM tells
            // a property read from a property write by the invoke kind, not by a separate ID. On
            // return the marshaler turns the BSTR into a managed string. These members are not
            // marked PreserveSig, so a failure code from the control is raised as an exception,
            // typically COMException, instead of being returned.
            [System.Runtime.InteropServices.DispIdAttribute(1)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
            // InAttribute limits marshaling to the caller-to-control direction, so the managed
            // string is converted into a BSTR for the call and nothing comes back. A null string
            // reaches the control as a null BSTR. This setter has no body, so no check on null or
            // empty input happens in managed code.
            [System.Runtime.InteropServices.DispIdAttribute(1)]
            [param: System.Runtime.InteropServices.InAttribute()]
            [param: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            set;
        }
        
        /// <summary>
        ///DispIdAttribute Applied
        ///</summary>
        [System.Runtime.InteropServices.DispIdAttribute(2)]
        public virtual extern string Folder {
            // Reads dispatch ID 2 on the COM object each time it is called. The wrapper has no
            // field holding the value, so two reads can differ if the control's folder changes in
            // between.
            [System.Runtime.InteropServices.DispIdAttribute(2)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
            // Writes through dispatch ID 2 with the same BSTR conversion as the View setter. If
            // the control rejects the text, its failure code is thrown as an exception from this
            // assignment, so callers that assign user input should be ready to catch it.
            [System.Runtime.InteropServices.DispIdAttribute(2)]
            [param: System.Runtime.InteropServices.InAttribute()]
            [param: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            set;
        }
        
        /// <summary>
        ///DispIdAttribute Applied
        ///</summary>
        [System.Runtime.InteropServices.DispIdAttribute(3)]
        public virtual extern string Namespace {
            // Dispatch ID 3 must match the number the control uses for this property. The runtime
            // binds by ID and not by the name Namespace, so a changed number would reach a
            // different member or fail.
            [System.Runtime.InteropServices.DispIdAttribute(3)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
            // The managed name Namespace is only for callers; the control sees dispatch ID 3 with
            // a put invoke kind and one BSTR argument.
            [System.Runtime.InteropServices.DispIdAttribute(3)]
            [param: System.Runtime.InteropServices.InAttribute()]
            [param: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            set;
        }
        
        /// <summary>
        ///DispIdAttribute Applied
        ///</summary>
        [System.Runtime.InteropServices.DispIdAttribute(4)]
        public virtual extern object ActiveFolder {
            // Read-only: there is no setter, so assigning ActiveFolder does not compile. The
            // control returns an IDispatch pointer, which the runtime wraps and hands back as a
            // plain object. No typed interface is declared for it, so the caller reaches its
            // members late-bound, for example through dynamic or Type.InvokeMember. A null pointer
            // from the control comes back as null.
            [System.Runtime.InteropServices.DispIdAttribute(4)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.IDispatch)]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
        }
        
        /// <summary>
        ///DispIdAttribute Applied
        ///</summary>
        [System.Runtime.InteropServices.DispIdAttribute(5)]
        public virtual extern object OutlookApplication {
            // Also read-only and typed as object for the same reason as ActiveFolder: the
            // IDispatch return gives only a late-bound handle. The returned wrapper holds a
            // reference on the COM object until it is collected or released with
            // Marshal.ReleaseComObject.
            [System.Runtime.InteropServices.DispIdAttribute(5)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.IDispatch)]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
        }
        
        /// <summary>
        ///DispIdAttribute Applied
        ///</summary>
        [System.Runtime.InteropServices.DispIdAttribute(6)]
        public virtual extern string Restriction {
            // Returns whatever text the control currently holds under dispatch ID 6, converted
            // from BSTR. The wrapper keeps no copy of its own.
            [System.Runtime.InteropServices.DispIdAttribute(6)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
            // Sends the new text as an In-only BSTR. The wrapper does not parse or check it, so a
            // malformed value can only be rejected by the control, and that rejection surfaces as
            // an exception from this assignment.
            [System.Runtime.InteropServices.DispIdAttribute(6)]
            [param: System.Runtime.InteropServices.InAttribute()]
            [param: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            set;
        }
        
        /// <summary>
        ///DispIdAttribute Applied
        ///</summary>
        [System.Runtime.InteropServices.DispIdAttribute(7)]
        public virtual extern bool DeferUpdate {
            // With no MarshalAs attribute, a bool in a COM call marshals by default as
            // VARIANT_BOOL. The control's -1 becomes true, 0 becomes false, and any other nonzero
            // value also reads as true. Dispatch ID 7 is shared with the setter below.
            [System.Runtime.InteropServices.DispIdAttribute(7)]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
            // Setting true sends VARIANT_BOOL -1 and false sends 0. The value is held by the COM
            // object, not by this wrapper, which has no field for it.
            [System.Runtime.InteropServices.DispIdAttribute(7)]
            [param: System.Runtime.InteropServices.InAttribute()]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            set;
        }
        
        /// <summary>
        ///DispIdAttribute Applied
        ///</summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(8)]
        public virtual extern void Open();
        
        /// <summary>
        ///DispIdAttribute Applied
        ///</summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(9)]
        public virtual extern void Reply();
        
        /// <summary>
        ///DispIdAttribute Applied
        ///</summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(10)]
        public virtual extern void ReplyAll();
        
        /// <summary>
        ///DispIdAttribute Applied
        ///</summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(11)]
        public virtual extern void Forward();
        
        /// <summary>
        ///DispIdAttribute Applied
        ///</summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(12)]
        public virtual extern void ReplyInFolder();
        
        /// <summary>
        ///DispIdAttribute Applied
        ///</summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(13)]
        public virtual extern void NewDefaultItem();
        
        /// <summary>
        ///DispIdAttribute Applied
        ///</summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(14)]
        public virtual extern void NewOfficeDocument();
        
        /// <summary>
        ///DispIdAttribute Applied
        ///</summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(15)]
        public virtual extern void SaveAs();
        
        /// <summary>
        ///DispIdAttribute Applied
        ///</summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(16)]
        public virtual extern void PrintItem();
        
        /// <summary>
        ///DispIdAttribute Applied
        ///</summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(17)]
        public virtual extern void FlagItem();
        
        /// <summary>
        ///DispIdAttribute Applied
        ///</summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(18)]
        public virtual extern void ForceUpdate();
        
        /// <summary>
        ///DispIdAttribute Applied
        ///</summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(19)]
        public virtual extern void Categories();
        
        /// <summary>
        ///DispIdAttribute Applied
        ///</summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(20)]
        public virtual extern void MarkAllAsRead();
        
        /// <summary>
        ///DispIdAttribute Applied
        ///</summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(21)]
        public virtual extern void GoToToday();
        
        /// <summary>
        ///DispIdAttribute Applied
        ///</summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(22)]
        public virtual extern void Delete();
        
        /// <summary>
        ///DispIdAttribute Applied
        ///</summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(23)]
        public virtual extern void AdvancedFind();
        
        /// <summary>
        ///DispIdAttribute Applied
        ///</summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(24)]
        public virtual extern void AddressBook();
        
        /// <summary>
        ///DispIdAttribute Applied
        ///</summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(25)]
        public virtual extern void MoveItem();
        
        /// <summary>
        ///DispIdAttribute Applied
        ///</summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(26)]
        public virtual extern void NewForm();
        
        /// <summary>
        ///DispIdAttribute Applied
        ///</summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(27)]
        public virtual extern void NewMessage();
        
        /// <summary>
        ///DispIdAttribute Applied
        ///</summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(28)]
        public virtual extern void NewPost();
        
        /// <summary>
        ///DispIdAttribute Applied
        ///</summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(29)]
        public virtual extern void NewAppointment();
        
        /// <summary>
        ///DispIdAttribute Applied
        ///</summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(30)]
        public virtual extern void NewMeetingRequest();
        
        /// <summary>
        ///DispIdAttribute Applied
        ///</summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(31)]
        public virtual extern void NewTask();
        
        /// <summary>
        ///DispIdAttribute Applied
        ///</summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(32)]
        public virtual extern void NewTaskRequest();
        
        /// <summary>
        ///DispIdAttribute Applied
        ///</summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(33)]
        public virtual extern void NewContact();
        
        /// <summary>
        ///DispIdAttribute Applied
        ///</summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(34)]
        public virtual extern void NewJournalEntry();
        
        /// <summary>
        ///DispIdAttribute Applied
        ///</summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(35)]
        public virtual extern void CustomizeView();
        
        /// <summary>
        ///DispIdAttribute Applied
        ///</summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(36)]
        public virtual extern void Sort();
        
        /// <summary>
        ///DispIdAttribute Applied
        ///</summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(37)]
        public virtual extern void GroupBy();
        
        /// <summary>
        ///DispIdAttribute Applied
        ///</summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(38)]
        public virtual extern void ShowFields();
        
        /// <summary>
        ///DispIdAttribute Applied
        ///</summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(39)]
        public virtual extern void CollapseAllGroups();
        
        /// <summary>
        ///DispIdAttribute Applied
        ///</summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(40)]
        public virtual extern void ExpandAllGroups();
        
        /// <summary>
        ///DispIdAttribute Applied
        ///</summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(41)]
        public virtual extern void CollapseGroup();
        
        /// <summary>
        ///DispIdAttribute Applied
        ///</summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(42)]
        public virtual extern void ExpandGroup();
        
        /// <summary>
        ///DispIdAttribute Applied
        ///</summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(43)]
        public virtual extern void AddToPFFavorites();
        
        /// <summary>
        ///DispIdAttribute Applied
        ///</summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(44)]
        public virtual extern void SynchFolder();
        
        /// <summary>
        ///DispIdAttribute Applied
        ///</summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(45)]
        public virtual extern void SendAndReceive();
        
        /// <summary>
        ///DispIdAttribute Applied
        ///</summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(46)]
        public virtual extern void MarkAsRead();
        
        /// <summary>
        ///DispIdAttribute Applied
        ///</summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(47)]
        public virtual extern void MarkAsUnread();
        
        /// <summary>
        ///DispIdAttribute Applied
        ///</summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(48)]
        public virtual extern void OpenSharedDefaultFolder(
                    [System.Runtime.InteropServices.InAttribute()]
                    [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string bstrRecipient, 
                    [System.Runtime.InteropServices.InAttribute()] 
                    OlxDefaultFolders FolderType);
        
        /// <summary>
        ///DispIdAttribute Applied
        ///</summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(49)]
        public virtual extern void NewNote();
        
        /// <summary>
        ///DispIdAttribute Applied
        ///</summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(50)]
        public virtual extern void NewDistributionList();
        
        /// <summary>
        ///DispIdAttribute Applied
        ///</summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(51)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FHidden)]
        public virtual extern void AddressMessage([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.IDispatch)] object pdispContainer);
        
        /// <summary>
        ///DispIdAttribute Applied
        ///</summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(52)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FHidden)]
        public virtual extern void AddressMeeting([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.IDispatch)] object pdispContainer);
        
        /// <summary>
        ///DispIdAttribute Applied
        ///</summary>
        [System.Runtime.InteropServices.DispIdAttribute(53)]
        public virtual extern bool Dirty {
            // FHidden marks the getter as hidden in the type library. That keeps it out of tools
            // that list members for browsing, but it still binds and can be called like any other
            // member. Its bool result uses the same VARIANT_BOOL conversion as DeferUpdate.
            [System.Runtime.InteropServices.DispIdAttribute(53)]
            [System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FHidden)]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
            // The setter is hidden the same way and takes its value In-only; the control receives
            // dispatch ID 53 with a put invoke kind.
            [System.Runtime.InteropServices.DispIdAttribute(53)]
            [System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FHidden)]
            [param: System.Runtime.InteropServices.InAttribute()]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            set;
        }
        
        /// <summary>
        ///DispIdAttribute Applied
        ///</summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(54)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FHidden)]
        public virtual extern void SaveView([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string ViewName);
        
        /// <summary>
        ///DispIdAttribute Applied
        ///</summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(55)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FHidden)]
        public virtual extern void SetDesignMode();
        
        /// <summary>
        ///DispIdAttribute Applied
        ///</summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(60)]
        public virtual extern void GoToDate([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string newDate);
        
        /// <summary>
        ///DispIdAttribute Applied
        ///</summary>
        [System.Runtime.InteropServices.DispIdAttribute(63)]
        public virtual extern string Filter {
            // Dispatch IDs in this class are not contiguous: no member carries 56 to 59, 61 or 62,
            // while Filter takes 63. A member added to the wrapper must use the control's own
            // number for it rather than fill a gap, since binding is by ID.
            [System.Runtime.InteropServices.DispIdAttribute(63)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
            // Writes the filter text as an In-only BSTR under dispatch ID 63; the wrapper neither
            // trims nor validates it.
            [System.Runtime.InteropServices.DispIdAttribute(63)]
            [param: System.Runtime.InteropServices.InAttribute()]
            [param: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            set;
        }
        
        /// <summary>
        ///DispIdAttribute Applied
        ///</summary>
        [System.Runtime.InteropServices.DispIdAttribute(64)]
        public virtual extern string FilterAppend {
            // FilterAppend is a separate property from Filter at the COM level, with its own
            // dispatch ID 64. Reading one through this wrapper does not read the other.
            [System.Runtime.InteropServices.DispIdAttribute(64)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
            // Sets dispatch ID 64 independently of Filter. The wrapper imposes no order between
            // the two setters, so any dependency between them is up to the control.
            [System.Runtime.InteropServices.DispIdAttribute(64)]
            [param: System.Runtime.InteropServices.InAttribute()]
            [param: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            set;
        }
        
        /// <summary>
        ///DispIdAttribute Applied
        ///</summary>
        [System.Runtime.InteropServices.DispIdAttribute(65)]
        public virtual extern int ItemCount {
            // Read-only 32-bit signed count from dispatch ID 65, marshaled directly as an int with
            // no conversion. Nothing is cached, so each read queries the control again.
            [System.Runtime.InteropServices.DispIdAttribute(65)]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
        }
        
        /// <summary>
        ///DispIdAttribute Applied
        ///</summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(66)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FHidden)]
        public virtual extern void RefreshFieldRegistry([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.ComAliasNameAttribute("Microsoft.Office.Interop.OutlookViewCtl.FR_REFRESHOPTIONS")] FR_REFRESHOPTIONS fro);
        
        /// <summary>
        ///DispIdAttribute Applied
        ///</summary>
        [System.Runtime.InteropServices.DispIdAttribute(67)]
        public virtual extern bool EnableRowPersistance {
            // Keeps the spelling Persistance as declared. Renaming it in managed code would break
            // managed callers but not COM binding, which uses dispatch ID 67. The value marshals
            // as VARIANT_BOOL.
            [System.Runtime.InteropServices.DispIdAttribute(67)]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
            // In-only bool setter for dispatch ID 67; true goes out as -1 and false as 0.
            [System.Runtime.InteropServices.DispIdAttribute(67)]
            [param: System.Runtime.InteropServices.InAttribute()]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            set;
        }
        
        /// <summary>
        ///DispIdAttribute Applied
        ///</summary>
        [System.Runtime.InteropServices.DispIdAttribute(68)]
        public virtual extern object Selection {
            // Get-only IDispatch result, late-bound like ActiveFolder. Each read asks the control
            // again rather than returning an object stored in the wrapper.
            [System.Runtime.InteropServices.DispIdAttribute(68)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.IDispatch)]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
        }
        
        /// <summary>
        ///DispIdAttribute Applied
        ///</summary>
        [System.Runtime.InteropServices.DispIdAttribute(70)]
        public virtual extern string ViewXML {
            // Dispatch ID 70 carries the view description as a single BSTR in both directions. The
            // wrapper treats it as opaque text and does not parse the XML.
            [System.Runtime.InteropServices.DispIdAttribute(70)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
            // Passes the whole string In-only. Malformed XML is not caught in managed code, so any
            // rejection arrives as an exception raised from the control's failure code when this
            // setter runs.
            [System.Runtime.InteropServices.DispIdAttribute(70)]
            [param: System.Runtime.InteropServices.InAttribute()]
            [param: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            set;
        }
        
        /// <summary>
        ///DispIdAttribute Applied
        ///</summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(61441)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FHidden)]
        public virtual extern void ExplorerActivate();
        
        /// <summary>
        ///DispIdAttribute Applied
        ///</summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(61447)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FHidden)]
        public virtual extern void ExplorerSelectionChange();
        
        /// <summary>
        ///DispIdAttribute Applied
        ///</summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(61444)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FHidden)]
        public virtual extern void ExplorerViewSwitch();
        
        /// <summary>
        ///DispIdAttribute Applied
        ///</summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(61445)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FHidden)]
        public virtual extern void ExplorerBeforeViewSwitch(
                    [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string bStrNewView, 
                    ref bool pVarCancel);
        
        /// <summary>
        ///The control's events, reached through ViewCtlEvents_EventProvider
        ///</summary>
        public virtual extern event ViewCtlEvents_BeforeViewSwitchEventHandler BeforeViewSwitch;
        
        /// <summary>
        /// Declared extern like the other members, so adding or removing a handler is done by the
        /// runtime through the source interface named in ComSourceInterfacesAttribute. The handler
        /// takes no arguments, matching ViewCtlEvents.ViewSwitch at dispatch ID 5.
        /// </summary>
        public virtual extern event ViewCtlEvents_ViewSwitchEventHandler ViewSwitch;
        
        /// <summary>
        /// Matches ViewCtlEvents.Activate at dispatch ID 6. Like ViewSwitch it passes no data, so a
        /// handler that needs details reads them from this instance's properties.
        /// </summary>
        public virtual extern event ViewCtlEvents_ActivateEventHandler Activate;
        
        /// <summary>
        /// Matches ViewCtlEvents.SelectionChange at dispatch ID 7. It carries no arguments, so a
        /// handler that needs the new selection reads the Selection property from this instance.
        /// </summary>
        public virtual extern event ViewCtlEvents_SelectionChangeEventHandler SelectionChange;
    }
}
