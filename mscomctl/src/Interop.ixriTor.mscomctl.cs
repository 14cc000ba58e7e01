/*
 * Declares managed interop views of a COM control library. The integer enums mirror the library's
 * constant sets. The ComImport classes have extern, InternalCall members with no managed body, and
 * the runtime routes each call to the COM object whose class GUID is on the attribute.
 * Constructing one of these classes makes the runtime create that COM class. Calls then go out
 * through the listed interfaces, with DispId and MarshalAs attributes fixing how each argument
 * crosses: as a VARIANT, BSTR, IDispatch or interface pointer. Most control classes also name an
 * event source interface so managed handlers can attach to COM events. No class keeps fields of
 * its own.
 */
namespace mscomctl {
    using System;
    using System.Collections;
    using System.Reflection;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    /// <summary>
    /// Only the numeric values cross into COM, so a property typed with this enum sends 0 or 1
    /// unchanged. Renumbering a member would change what the control receives, not just a name.
    /// </summary>
    [GuidAttribute("1EFB6593-857C-11D1-B16A-00C0F0283628")]
    public enum TabSelStyleConstants
    {

        tabTabStandard = 0,

        tabTabOpposite = 1,
    }

    /// <summary>
    /// Values 0 to 2 are sent as plain integers. Keep them contiguous and unchanged so they match
    /// the control's own constants.
    /// </summary>
    [GuidAttribute("1EFB6591-857C-11D1-B16A-00C0F0283628")]
    public enum TabStyleConstants {

        tabTabs = 0,

        tabButtons = 1,

        tabFlatButtons = 2,
    }

    /// <summary>
    /// As with the other enums, the GUID identifies the enum in the type library while the member
    /// values carry the meaning.
    /// </summary>
    [GuidAttribute("1EFB6590-857C-11D1-B16A-00C0F0283628")]
    public enum TabWidthStyleConstants {

        tabJustified = 0,

        tabNonJustified = 1,

        tabFixed = 2,
    }

    [GuidAttribute("66833FE1-8583-11D1-B16A-00C0F0283628")]
    public enum ValueConstants {

        tbrUnpressed = 0,

        tbrPressed = 1,
    }

    /// <summary>
    /// The member names follow a bit pattern: 1 adds pictures, 2 adds plus/minus and 4 adds tree
    /// lines. For example, 6 is 4 plus 2, giving tree lines with plus/minus and no picture, and 7
    /// combines all three.
    /// </summary>
    [GuidAttribute("C74190B1-8589-11D1-B16A-00C0F0283628")]
    public enum TreeLineStyleConstants {

        tvwTreeLines = 0,

        tvwRootLines = 1,
    }

    [GuidAttribute("C74190B2-8589-11D1-B16A-00C0F0283628")]
    public enum TreeStyleConstants {

        tvwTextOnly = 0,

        tvwPictureText = 1,

        tvwPlusMinusText = 2,

        tvwPlusPictureText = 3,

        tvwTreelinesText = 4,

        tvwTreelinesPictureText = 5,

        tvwTreelinesPlusMinusText = 6,

        tvwTreelinesPlusMinusPictureText = 7,
    }

    /// <summary>
    /// The five values 0 to 4 are passed as an integer wherever a relationship argument is
    /// expected.
    /// </summary>
    [GuidAttribute("C74190B3-8589-11D1-B16A-00C0F0283628")]
    public enum TreeRelationshipConstants {

        tvwFirst = 0,

        tvwLast = 1,

        tvwNext = 2,

        tvwPrevious = 3,

        tvwChild = 4,
    }

    [GuidAttribute("8E3867A0-8586-11D1-B16A-00C0F0283628")]
    public enum SbarStyleConstants {

        sbrNormal = 0,

        sbrSimple = 1,
    }

    [GuidAttribute("76B523C3-8579-11D1-B16A-00C0F0283628")]
    public enum ScrollingConstants {

        ccScrollingStandard = 0,

        ccScrollingSmooth = 1,
    }

    [GuidAttribute("66833FE2-8583-11D1-B16A-00C0F0283628")]
    public enum ToolbarStyleConstants {

        tbrStandard = 0,

        tbrFlat = 1,
    }

    [GuidAttribute("66833FE3-8583-11D1-B16A-00C0F0283628")]
    public enum ToolbarTextAlignConstants {

        tbrTextAlignBottom = 0,

        tbrTextAlignRight = 1,
    }

    /// <summary>
    /// Four values, 0 to 3. The last, 3, is the no-ticks case, not a combination of the others.
    /// </summary>
    [GuidAttribute("F08DF950-8592-11D1-B16A-00C0F0283628")]
    public enum TickStyleConstants {

        sldBottomRight = 0,

        sldTopLeft = 1,

        sldBoth = 2,

        sldNoTicks = 3,
    }

    [GuidAttribute("F08DF951-8592-11D1-B16A-00C0F0283628")]
    public enum TextPositionConstants {

        sldAboveLeft = 0,

        sldBelowRight = 1,
    }

    /// <summary>
    /// TypeLibTypeFlags.FHidden marks the enum as hidden in the type library. It carries no GUID,
    /// unlike the control enums above.
    /// </summary>
    [TypeLibTypeAttribute(TypeLibTypeFlags.FHidden)]
    public enum VB4AppearanceConstants {

        /// <summary>
        /// Member-level FHidden hides each value on its own, in addition to the type-level flag on
        /// the enum.
        /// </summary>
        [TypeLibVarAttribute(TypeLibVarFlags.FHidden)]
        vbFlat = 0,

        [TypeLibVarAttribute(TypeLibVarFlags.FHidden)]
        vb3D = 1,
    }

    /// <summary>
    /// The event-source name must end in a double null character, as the attribute's format
    /// requires. Dropping the terminators breaks event hookup. Its TypeLibType flags mark the class
    /// as a creatable, licensed control.
    /// </summary>
    [ComSourceInterfacesAttribute("mscomctl.ISliderEvents\0\0")]
    [ComImportAttribute()]
    [TypeLibTypeAttribute(TypeLibTypeFlags.FCanCreate | TypeLibTypeFlags.FLicensed | TypeLibTypeFlags.FControl)]
    [GuidAttribute("F08DF954-8592-11D1-B16A-00C0F0283628")]
    [DefaultMemberAttribute("_Value")]
    [ClassInterfaceAttribute(ClassInterfaceType.None)]
    public class SliderClass : ISlider, Slider, ISliderEvents_Event {

        /// <summary>
        /// SpecialName and the let_ prefix make this a property accessor, not an ordinary method.
        /// The picture goes in as an IPictureDisp interface pointer, and DispId 12 selects the
        /// property on the control.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [SpecialNameAttribute()]
        [DispIdAttribute(12)]
        public virtual extern void let_MouseIcon([InAttribute()] [MarshalAsAttribute(UnmanagedType.Interface)] [ComAliasNameAttribute("stdole.IPictureDisp")] stdole.IPictureDisp ppMouseIcon);

        /// <summary>
        /// PreserveSig keeps the signature as declared, so the runtime raises no exception from a
        /// failure HRESULT here. Refresh on the other control classes lacks this flag and does
        /// raise one.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(-550)]
        public virtual extern void Refresh();

        /// <summary>
        /// Also declared with PreserveSig, so a failed call gives the caller no exception to catch.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(14)]
        public virtual extern void ClearSel();

        /// <summary>
        /// TypeLibFuncFlags.FHidden marks the method as hidden. It is still callable.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(-551)]
        [TypeLibFuncAttribute(TypeLibFuncFlags.FHidden)]
        public virtual extern void DoClick();

        /// <summary>
        /// DispId 1552 is shared by OLEDrag on every control class in this namespace. Without
        /// PreserveSig, a failing HRESULT surfaces as a COMException.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1552)]
        public virtual extern void OLEDrag();

        /// <summary>
        /// Hidden like DoClick, and also PreserveSig, so failures are not turned into exceptions.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(-552)]
        [TypeLibFuncAttribute(TypeLibFuncFlags.FHidden)]
        public virtual extern void AboutBox();
    }

    /// <summary>
    /// Unlike the control classes, this one names no event source and carries no FCanCreate,
    /// FLicensed or FControl flags. Its DefaultMember names _ObjectDefault for late-bound default
    /// access.
    /// </summary>
    [ComImportAttribute()]
    [GuidAttribute("1EFB659A-857C-11D1-B16A-00C0F0283628")]
    [DefaultMemberAttribute("_ObjectDefault")]
    [ClassInterfaceAttribute(ClassInterfaceType.None)]
    public class TabClass : ITab, Tab {

        /// <summary>
        /// UnmanagedType.Struct sends the tag as a VARIANT, so any value the marshaller can box
        /// into a VARIANT is accepted. It is passed by value, not by reference.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [SpecialNameAttribute()]
        [DispIdAttribute(1)]
        public virtual extern void let_Tag([InAttribute()] [MarshalAsAttribute(UnmanagedType.Struct)] object pvTag);
    }

    /// <summary>
    /// Implementing IEnumerable lets C# foreach walk the tabs; each step goes through GetEnumerator
    /// below.
    /// </summary>
    [ComImportAttribute()]
    [GuidAttribute("1EFB6598-857C-11D1-B16A-00C0F0283628")]
    [ClassInterfaceAttribute(ClassInterfaceType.None)]
    public class TabsClass : ITabs, Tabs, IEnumerable {

        /// <summary>
        /// The index goes in as a VARIANT by reference, so the object may hold a number or any
        /// other VARIANT-compatible value; what the control accepts is decided on the COM side.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [SpecialNameAttribute()]
        [DispIdAttribute(2)]
        [return: MarshalAsAttribute(UnmanagedType.Interface)]
        public virtual extern Tab get_Item([InAttribute()] [MarshalAsAttribute(UnmanagedType.Struct)] ref object pvIndex);

        /// <summary>
        /// Shares DispId 2 with get_Item because both are accessors of the same Item property. The
        /// tab goes in as an interface pointer.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [SpecialNameAttribute()]
        [DispIdAttribute(2)]
        public virtual extern void set_Item([InAttribute()] [MarshalAsAttribute(UnmanagedType.Struct)] ref object pvIndex, [InAttribute()] [MarshalAsAttribute(UnmanagedType.Interface)] Tab ppTab);

        /// <summary>
        /// Takes the same by-reference VARIANT index as get_Item.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(3)]
        public virtual extern void Remove([InAttribute()] [MarshalAsAttribute(UnmanagedType.Struct)] ref object pvIndex);

        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(4)]
        public virtual extern void Clear();

        /// <summary>
        /// Each argument is optional, but C# still has to pass a ref object. Passing Type.Missing
        /// marks an argument as omitted, while passing null sends an empty VARIANT, which is a real
        /// value.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(5)]
        [return: MarshalAsAttribute(UnmanagedType.Interface)]
        public virtual extern Tab Add([InAttribute()] [OptionalAttribute()] [MarshalAsAttribute(UnmanagedType.Struct)] ref object pvIndex, [InAttribute()] [OptionalAttribute()] [MarshalAsAttribute(UnmanagedType.Struct)] ref object pvKey, [InAttribute()] [OptionalAttribute()] [MarshalAsAttribute(UnmanagedType.Struct)] ref object pvCaption, [InAttribute()] [OptionalAttribute()] [MarshalAsAttribute(UnmanagedType.Struct)] ref object pvImage);

        /// <summary>
        /// DispId -4 is the standard enumerator id. The custom marshaler wraps the IEnumVARIANT the
        /// object returns into an IEnumerator for managed code. The MarshalType string must name a
        /// loadable assembly exactly, or the call fails at run time.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(-4)]
        [TypeLibFuncAttribute(TypeLibFuncFlags.FHidden)]
        [return: MarshalAsAttribute(UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        public virtual extern IEnumerator GetEnumerator();
    }

    /// <summary>
    /// Same shape as SliderClass: a licensed, creatable control with an event source. Its
    /// late-bound default member is ControlDefault.
    /// </summary>
    [ComSourceInterfacesAttribute("mscomctl.IProgressBarEvents\0\0")]
    [ComImportAttribute()]
    [TypeLibTypeAttribute(TypeLibTypeFlags.FCanCreate | TypeLibTypeFlags.FLicensed | TypeLibTypeFlags.FControl)]
    [GuidAttribute("35053A22-8589-11D1-B16A-00C0F0283628")]
    [DefaultMemberAttribute("ControlDefault")]
    [ClassInterfaceAttribute(ClassInterfaceType.None)]
    public class ProgressBarClass : IProgressBar, ProgressBar, IProgressBarEvents_Event {

        /// <summary>
        /// Property accessor for the mouse icon. DispId 4 here differs from the Slider's 12 because
        /// each control numbers its own properties.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [SpecialNameAttribute()]
        [DispIdAttribute(4)]
        public virtual extern void let_MouseIcon([InAttribute()] [MarshalAsAttribute(UnmanagedType.Interface)] [ComAliasNameAttribute("stdole.IPictureDisp")] stdole.IPictureDisp ppPictureDisp);

        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1552)]
        public virtual extern void OLEDrag();

        /// <summary>
        /// No PreserveSig here, unlike SliderClass.AboutBox, so a failure HRESULT becomes an
        /// exception.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [TypeLibFuncAttribute(TypeLibFuncFlags.FHidden)]
        [DispIdAttribute(-552)]
        public virtual extern void AboutBox();

        /// <summary>
        /// Same DispId as SliderClass.Refresh, but without PreserveSig, so errors surface as
        /// COMException.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(-550)]
        public virtual extern void Refresh();
    }

    /// <summary>
    /// Carries no DefaultMemberAttribute, so late-bound access with an empty member name has no
    /// default to fall back on.
    /// </summary>
    [ComSourceInterfacesAttribute("mscomctl.IStatusBarEvents\0\0")]
    [ComImportAttribute()]
    [TypeLibTypeAttribute(TypeLibTypeFlags.FCanCreate | TypeLibTypeFlags.FLicensed | TypeLibTypeFlags.FControl)]
    [GuidAttribute("8E3867A3-8586-11D1-B16A-00C0F0283628")]
    [ClassInterfaceAttribute(ClassInterfaceType.None)]
    public class StatusBarClass : IStatusBar, StatusBar, IStatusBarEvents_Event {

        /// <summary>
        /// Picture passed as an IPictureDisp interface pointer; DispId 5 is this control's own
        /// number for the property.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [SpecialNameAttribute()]
        [DispIdAttribute(5)]
        public virtual extern void let_MouseIcon([InAttribute()] [MarshalAsAttribute(UnmanagedType.Interface)] [ComAliasNameAttribute("stdole.IPictureDisp")] stdole.IPictureDisp ppMouseIcon);

        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(-550)]
        public virtual extern void Refresh();

        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1552)]
        public virtual extern void OLEDrag();

        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(-552)]
        [TypeLibFuncAttribute(TypeLibFuncFlags.FHidden)]
        public virtual extern void AboutBox();
    }

    /// <summary>
    /// Exposes the most accessors of the control classes: three image-list setters alongside the
    /// mouse icon.
    /// </summary>
    [ComSourceInterfacesAttribute("mscomctl.IToolbarEvents\0\0")]
    [ComImportAttribute()]
    [TypeLibTypeAttribute(TypeLibTypeFlags.FCanCreate | TypeLibTypeFlags.FLicensed | TypeLibTypeFlags.FControl)]
    [GuidAttribute("66833FE6-8583-11D1-B16A-00C0F0283628")]
    [ClassInterfaceAttribute(ClassInterfaceType.None)]
    public class ToolbarClass : IToolbar, Toolbar, IToolbarEvents_Event {

        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [SpecialNameAttribute()]
        [DispIdAttribute(4)]
        public virtual extern void let_MouseIcon([InAttribute()] [MarshalAsAttribute(UnmanagedType.Interface)] [ComAliasNameAttribute("stdole.IPictureDisp")] stdole.IPictureDisp ppMouseIcon);

        /// <summary>
        /// MarshalAs IDispatch sends the argument as an IDispatch pointer, not a typed interface.
        /// At this layer any object exposing IDispatch is accepted, and one without IDispatch fails
        /// to marshal.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [SpecialNameAttribute()]
        [DispIdAttribute(5)]
        public virtual extern void let_ImageList([InAttribute()] [MarshalAsAttribute(UnmanagedType.IDispatch)] object ppImageList);

        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(-550)]
        public virtual extern void Refresh();

        /// <summary>
        /// Takes no arguments. A failing HRESULT becomes an exception, since the method is not
        /// PreserveSig.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(10)]
        public virtual extern void Customize();

        /// <summary>
        /// Each string is marshalled as a BSTR in the order Key, Subkey, Value. RestoreToolbar
        /// takes the same three parameters, so the values used to save can be passed back
        /// unchanged.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(11)]
        public virtual extern void SaveToolbar([InAttribute()] [MarshalAsAttribute(UnmanagedType.BStr)] string Key, [InAttribute()] [MarshalAsAttribute(UnmanagedType.BStr)] string Subkey, [InAttribute()] [MarshalAsAttribute(UnmanagedType.BStr)] string Value);

        /// <summary>
        /// Same parameter shape and order as SaveToolbar. Swapping arguments still marshals fine,
        /// so the compiler cannot catch it.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(12)]
        public virtual extern void RestoreToolbar([InAttribute()] [MarshalAsAttribute(UnmanagedType.BStr)] string Key, [InAttribute()] [MarshalAsAttribute(UnmanagedType.BStr)] string Subkey, [InAttribute()] [MarshalAsAttribute(UnmanagedType.BStr)] string Value);

        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1552)]
        public virtual extern void OLEDrag();

        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [TypeLibFuncAttribute(TypeLibFuncFlags.FHidden)]
        [DispIdAttribute(-552)]
        public virtual extern void AboutBox();

        /// <summary>
        /// Marshalled as IDispatch like let_ImageList, under its own DispId 17.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [SpecialNameAttribute()]
        [DispIdAttribute(17)]
        public virtual extern void let_DisabledImageList([InAttribute()] [MarshalAsAttribute(UnmanagedType.IDispatch)] object ppDisabledImageList);

        /// <summary>
        /// Marshalled as IDispatch like the other image-list setters, under DispId 18.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [SpecialNameAttribute()]
        [DispIdAttribute(18)]
        public virtual extern void let_HotImageList([InAttribute()] [MarshalAsAttribute(UnmanagedType.IDispatch)] object ppHotImageList);
    }

    /// <summary>
    /// Licensed, creatable control with an event source, like SliderClass, but with no
    /// DefaultMemberAttribute.
    /// </summary>
    [ComSourceInterfacesAttribute("mscomctl.ITreeViewEvents\0\0")]
    [ComImportAttribute()]
    [GuidAttribute("C74190B6-8589-11D1-B16A-00C0F0283628")]
    [TypeLibTypeAttribute(TypeLibTypeFlags.FCanCreate | TypeLibTypeFlags.FLicensed | TypeLibTypeFlags.FControl)]
    [ClassInterfaceAttribute(ClassInterfaceType.None)]
    public class TreeViewClass : ITreeView, TreeView, ITreeViewEvents_Event {

        /// <summary>
        /// TypeLibFuncFlags.FNonBrowsable marks the member as non-browsable. It is hidden from
        /// property browsers but stays available in code. The node goes in as a VARIANT by reference.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [SpecialNameAttribute()]
        [DispIdAttribute(1)]
        [TypeLibFuncAttribute(TypeLibFuncFlags.FNonBrowsable)]
        public virtual extern void let_DropHighlight([InAttribute()] [MarshalAsAttribute(UnmanagedType.Struct)] ref object ppNode);

        /// <summary>
        /// Sent as an IDispatch pointer like the Toolbar's image-list setter. DispId 3 is specific
        /// to this control.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [SpecialNameAttribute()]
        [DispIdAttribute(3)]
        public virtual extern void let_ImageList([InAttribute()] [MarshalAsAttribute(UnmanagedType.IDispatch)] object ppImageList);

        /// <summary>
        /// Picture goes in as an IPictureDisp interface pointer under DispId 8.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [SpecialNameAttribute()]
        [DispIdAttribute(8)]
        public virtual extern void let_MouseIcon([InAttribute()] [MarshalAsAttribute(UnmanagedType.Interface)] [ComAliasNameAttribute("stdole.IPictureDisp")] stdole.IPictureDisp ppMouseIcon);

        /// <summary>
        /// Non-browsable, and takes the node as a VARIANT by reference, the same way
        /// let_DropHighlight does.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [SpecialNameAttribute()]
        [DispIdAttribute(11)]
        [TypeLibFuncAttribute(TypeLibFuncFlags.FNonBrowsable)]
        public virtual extern void let_SelectedItem([InAttribute()] [MarshalAsAttribute(UnmanagedType.Struct)] ref object ppNode);

        /// <summary>
        /// DispId -512 is the standard font property id. The font crosses as an IFontDisp interface
        /// pointer.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [SpecialNameAttribute()]
        [DispIdAttribute(-512)]
        public virtual extern void let_Font([InAttribute()] [MarshalAsAttribute(UnmanagedType.Interface)] [ComAliasNameAttribute("stdole.IFontDisp")] stdole.IFontDisp ppFont);

        /// <summary>
        /// Coordinates go in as single-precision floats, and the result comes back as a Node
        /// interface pointer.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(14)]
        [TypeLibFuncAttribute(TypeLibFuncFlags.FNonBrowsable)]
        [return: MarshalAsAttribute(UnmanagedType.Interface)]
        public virtual extern Node HitTest([InAttribute()] float x, [InAttribute()] float y);

        /// <summary>
        /// Returns the count as a 32-bit int. It is marked non-browsable but can still be called.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(15)]
        [TypeLibFuncAttribute(TypeLibFuncFlags.FNonBrowsable)]
        public virtual extern int GetVisibleCount();

        /// <summary>
        /// No arguments. Whether the call takes effect depends on the control's state on the COM
        /// side.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(16)]
        public virtual extern void StartLabelEdit();

        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(-550)]
        public virtual extern void Refresh();

        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(-552)]
        [TypeLibFuncAttribute(TypeLibFuncFlags.FHidden)]
        public virtual extern void AboutBox();

        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1552)]
        public virtual extern void OLEDrag();
    }

    /// <summary>
    /// Licensed, creatable control with an event source. Its selected item and image list follow
    /// the same marshalling as TreeViewClass.
    /// </summary>
    [ComSourceInterfacesAttribute("mscomctl.ITabStripEvents\0\0")]
    [ComImportAttribute()]
    [TypeLibTypeAttribute(TypeLibTypeFlags.FCanCreate | TypeLibTypeFlags.FLicensed | TypeLibTypeFlags.FControl)]
    [GuidAttribute("1EFB6596-857C-11D1-B16A-00C0F0283628")]
    [ClassInterfaceAttribute(ClassInterfaceType.None)]
    public class TabStripClass : ITabStrip, TabStrip, ITabStripEvents_Event {

        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [SpecialNameAttribute()]
        [DispIdAttribute(5)]
        public virtual extern void let_MouseIcon([InAttribute()] [MarshalAsAttribute(UnmanagedType.Interface)] [ComAliasNameAttribute("stdole.IPictureDisp")] stdole.IPictureDisp ppMouseIcon);

        /// <summary>
        /// Sent as an IDispatch pointer under DispId 13.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [SpecialNameAttribute()]
        [DispIdAttribute(13)]
        public virtual extern void let_ImageList([InAttribute()] [MarshalAsAttribute(UnmanagedType.IDispatch)] object ppImageList);

        /// <summary>
        /// Non-browsable, and takes the item as a VARIANT by reference.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [SpecialNameAttribute()]
        [TypeLibFuncAttribute(TypeLibFuncFlags.FNonBrowsable)]
        [DispIdAttribute(15)]
        public virtual extern void let_SelectedItem([InAttribute()] [MarshalAsAttribute(UnmanagedType.Struct)] ref object ppSelectedItem);

        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(-550)]
        public virtual extern void Refresh();

        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1552)]
        public virtual extern void OLEDrag();

        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [TypeLibFuncAttribute(TypeLibFuncFlags.FHidden)]
        [DispIdAttribute(-552)]
        public virtual extern void AboutBox();

        /// <summary>
        /// DispId 22, no arguments. A failing HRESULT becomes an exception because the method is
        /// not PreserveSig.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(22)]
        public virtual extern void DeselectAll();
    }
}
