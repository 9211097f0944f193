/*
 * Declares two managed views of one native COM browser control, so .NET code can drive its menus,
 * clipboard HTML, document HTML and CSS, printing, navigation and document title. Both interfaces
 * list the same members in the same order with the same DispIds and differ only in their interface
 * GUID. Casting the COM object to either one makes the runtime ask the object for that GUID. No
 * member has a managed body: every call goes through COM interop to the native object, by vtable
 * slot or, for late-bound calls, by the DispId shown.
 */
namespace galbeTix
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// No InterfaceType attribute is given, so the runtime treats this as a dual interface. Member
    /// order fixes each vtable slot, and the DispIds serve IDispatch calls. FHidden only hides the
    /// interface in type library browsers.
    /// </summary>
    [ComImport, TypeLibType(TypeLibTypeFlags.FHidden), Guid("2CD5821C-3369-4C9E-9AB3-6B9E7DBC11BC")]
    public interface dalnorenBrowser___v1
    {
        /// <summary>
        /// By interop convention, a SpecialName method named _VtblGap reserves vtable slots: the
        /// trailing count is how many slots are skipped before MenuAdd. Removing, moving or
        /// reordering any member shifts every later slot, so a call would land on the wrong native
        /// method.
        /// </summary>
        [SpecialName]
        void _VtblGap7_482();
        /// <summary>
        /// Every argument is passed by reference as a BSTR or a bool, so the native side may change
        /// them and the changes are copied back. When omitted, Enabled defaults to true, Checked to
        /// false and Visible to true.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030060)]
        short MenuAdd([In, Out, MarshalAs(UnmanagedType.BStr)] ref string Name, [In, Out, MarshalAs(UnmanagedType.BStr)] ref string MenuText, [In, Out, Optional, DefaultParameterValue(true)] ref bool Enabled, [In, Out, Optional, DefaultParameterValue(false)] ref bool Checked, [In, Out, Optional, DefaultParameterValue(true)] ref bool Visible);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030061)]
        bool MenuRemove([In, Out, MarshalAs(UnmanagedType.BStr)] ref string Name);
        /// <summary>
        /// The flags come in the order Checked, Enabled, Visible, which differs from MenuAdd's
        /// Enabled, Checked, Visible. Positional callers must follow this order or they will set
        /// the wrong flag.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030062)]
        void MenuChange([In, Out, MarshalAs(UnmanagedType.BStr)] ref string Name, [In, Out] ref bool Checked, [In, Out] ref bool Enabled, [In, Out] ref bool Visible);
        /// <summary>
        /// The BSTR the native side returns is marshaled into a managed string.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6003006d)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string GetClipboardHTML();
        /// <summary>
        /// Read-only. It hands back the native document as an interface pointer typed with the
        /// MSHTML interop library, so callers can walk the DOM directly.
        /// </summary>
        [DispId(0x6803005F)]
        mshtml.DispHTMLDocument Document { [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6803005F)] [return: MarshalAs(UnmanagedType.Interface)] get; }
        /// <summary>
        /// The TypeLibFunc flags mark this property as bindable and as requesting edit permission
        /// before a change, for data-binding hosts. Reads and writes still go through the same
        /// DispId.
        /// </summary>
        [DispId(0x6803005E)]
        string bodyHTML { [MethodImpl(MethodImplOptions.InternalCall), TypeLibFunc(TypeLibFuncFlags.FBindable | TypeLibFuncFlags.FRequestEdit | TypeLibFuncFlags.FDisplayBind | TypeLibFuncFlags.FDefaultBind), DispId(0x6803005e)] [return: MarshalAs(UnmanagedType.BStr)] get; [MethodImpl(MethodImplOptions.InternalCall), TypeLibFunc(TypeLibFuncFlags.FBindable | TypeLibFuncFlags.FRequestEdit | TypeLibFuncFlags.FDisplayBind | TypeLibFuncFlags.FDefaultBind), DispId(0x6803005e)] [param: In, MarshalAs(UnmanagedType.BStr)] set; }
        [DispId(0x6803005D)]
        bool CSSHttp { [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6803005D)] get; [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6803005D)] [param: In] set; }
        [DispId(0x6803005C)]
        string CSSText { [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6803005c)] [return: MarshalAs(UnmanagedType.BStr)] get; [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6803005c)] [param: In, MarshalAs(UnmanagedType.BStr)] set; }
        [DispId(0x6803005B)]
        string BaseHREF { [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6803005b)] [return: MarshalAs(UnmanagedType.BStr)] get; [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6803005b)] [param: In, MarshalAs(UnmanagedType.BStr)] set; }
        [DispId(0x6803005A)]
        string allHTML { [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6803005a)] [return: MarshalAs(UnmanagedType.BStr)] get; [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6803005a)] [param: In, MarshalAs(UnmanagedType.BStr)] set; }
        /// <summary>
        /// DontShowDialog defaults to false when omitted. It is passed by reference like the other
        /// optional flags.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030079)]
        void printDocument([In, Out, Optional, DefaultParameterValue(false)] ref bool DontShowDialog);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6003007a)]
        void printPreviewDocument();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6003007b)]
        void pageSetupDocument();
        [DispId(0x68030059)]
        bool RespondToEvents { [MethodImpl(MethodImplOptions.InternalCall), DispId(0x68030059)] get; [MethodImpl(MethodImplOptions.InternalCall), DispId(0x68030059)] [param: In] set; }
        [DispId(0x68030058)]
        bool AllowMouseSelect { [MethodImpl(MethodImplOptions.InternalCall), DispId(0x68030058)] get; [MethodImpl(MethodImplOptions.InternalCall), DispId(0x68030058)] [param: In] set; }
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6003007c)]
        void OpenURL([In, Out, MarshalAs(UnmanagedType.BStr)] ref string sURL);
        /// <summary>
        /// The getter and setter both marshal an interface pointer. FNonBrowsable hides the
        /// property from property browsers without changing how code calls it.
        /// </summary>
        [DispId(0x68030057)]
        mshtml.IHTMLElement CurrentElement { [MethodImpl(MethodImplOptions.InternalCall), DispId(0x68030057), TypeLibFunc(TypeLibFuncFlags.FNonBrowsable)] [return: MarshalAs(UnmanagedType.Interface)] get; [MethodImpl(MethodImplOptions.InternalCall), DispId(0x68030057), TypeLibFunc(TypeLibFuncFlags.FNonBrowsable)] [param: In, MarshalAs(UnmanagedType.Interface)] set; }
        [DispId(0x68030056)]
        bool ShowRightClickClipboardmenu { [MethodImpl(MethodImplOptions.InternalCall), DispId(0x68030056)] get; [MethodImpl(MethodImplOptions.InternalCall), DispId(0x68030056)] [param: In] set; }
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6003007d)]
        void setLicenceKey([In, Out, MarshalAs(UnmanagedType.BStr)] ref string LicKey);
        [DispId(0x6803007E)]
        int Handle { [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6803007E)] get; }
        [DispId(0x6803007F)]
        ControlBorderStyle BorderStyle { [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6803007F)] get; [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6803007F)] [param: In] set; }
        /// <summary>
        /// The document title has no C# property. Its setter takes the value by reference, which a
        /// C# property setter cannot do, so callers call these explicit get_ and set_ methods. Both
        /// methods share one DispId.
        /// </summary>
        [DispId(0x68030080), MethodImpl(MethodImplOptions.InternalCall), SpecialName]
        void set_DocumentTitle([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);
        [SpecialName, MethodImpl(MethodImplOptions.InternalCall), DispId(0x68030080)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_DocumentTitle();
    }

    /// <summary>
    /// Same member layout and DispIds as the first interface under a different GUID. Any change
    /// made to one layout must be mirrored here or the slots stop lining up.
    /// </summary>
    [ComImport, Guid("4BDCDE18-45D0-49EE-AD31-C6AA8840FD38"), TypeLibType(TypeLibTypeFlags.FHidden)]
    public interface dalnorenBrowser___v2
    {
        /// <summary>
        /// The same slot gap as in the first interface, so MenuAdd and every later member occupy
        /// identical vtable positions in both views.
        /// </summary>
        [SpecialName]
        void _VtblGap7_482();
        /// <summary>
        /// Same signature and defaults as in the first interface. The shared DispId lets late-bound
        /// calls reach the same native method through either view.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030060)]
        short MenuAdd([In, Out, MarshalAs(UnmanagedType.BStr)] ref string Name, [In, Out, MarshalAs(UnmanagedType.BStr)] ref string MenuText, [In, Out, Optional, DefaultParameterValue(true)] ref bool Enabled, [In, Out, Optional, DefaultParameterValue(false)] ref bool Checked, [In, Out, Optional, DefaultParameterValue(true)] ref bool Visible);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030061)]
        bool MenuRemove([In, Out, MarshalAs(UnmanagedType.BStr)] ref string Name);
        /// <summary>
        /// Here too the flags are ordered Checked, Enabled, Visible.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030062)]
        void MenuChange([In, Out, MarshalAs(UnmanagedType.BStr)] ref string Name, [In, Out] ref bool Checked, [In, Out] ref bool Enabled, [In, Out] ref bool Visible);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6003006d)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string GetClipboardHTML();
        [DispId(0x6803005F)]
        mshtml.DispHTMLDocument Document { [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6803005F)] [return: MarshalAs(UnmanagedType.Interface)] get; }
        [DispId(0x6803005E)]
        string bodyHTML { [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6803005e), TypeLibFunc(TypeLibFuncFlags.FBindable | TypeLibFuncFlags.FRequestEdit | TypeLibFuncFlags.FDisplayBind | TypeLibFuncFlags.FDefaultBind)] [return: MarshalAs(UnmanagedType.BStr)] get; [MethodImpl(MethodImplOptions.InternalCall), TypeLibFunc(TypeLibFuncFlags.FBindable | TypeLibFuncFlags.FRequestEdit | TypeLibFuncFlags.FDisplayBind | TypeLibFuncFlags.FDefaultBind), DispId(0x6803005e)] [param: In, MarshalAs(UnmanagedType.BStr)] set; }
        [DispId(0x6803005D)]
        bool CSSHttp { [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6803005D)] get; [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6803005D)] [param: In] set; }
        [DispId(0x6803005C)]
        string CSSText { [DispId(0x6803005c), MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.BStr)] get; [DispId(0x6803005c), MethodImpl(MethodImplOptions.InternalCall)] [param: In, MarshalAs(UnmanagedType.BStr)] set; }
        [DispId(0x6803005B)]
        string BaseHREF { [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6803005b)] [return: MarshalAs(UnmanagedType.BStr)] get; [DispId(0x6803005b), MethodImpl(MethodImplOptions.InternalCall)] [param: In, MarshalAs(UnmanagedType.BStr)] set; }
        [DispId(0x6803005A)]
        string allHTML { [DispId(0x6803005a), MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.BStr)] get; [DispId(0x6803005a), MethodImpl(MethodImplOptions.InternalCall)] [param: In, MarshalAs(UnmanagedType.BStr)] set; }
        /// <summary>
        /// Printing, print preview and page setup follow in the same slot order as in the first
        /// interface.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030079)]
        void printDocument([In, Out, Optional, DefaultParameterValue(false)] ref bool DontShowDialog);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6003007a)]
        void printPreviewDocument();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6003007b)]
        void pageSetupDocument();
        [DispId(0x68030059)]
        bool RespondToEvents { [MethodImpl(MethodImplOptions.InternalCall), DispId(0x68030059)] get; [MethodImpl(MethodImplOptions.InternalCall), DispId(0x68030059)] [param: In] set; }
        [DispId(0x68030058)]
        bool AllowMouseSelect { [MethodImpl(MethodImplOptions.InternalCall), DispId(0x68030058)] get; [MethodImpl(MethodImplOptions.InternalCall), DispId(0x68030058)] [param: In] set; }
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6003007c)]
        void OpenURL([In, Out, MarshalAs(UnmanagedType.BStr)] ref string sURL);
        [DispId(0x68030057)]
        mshtml.IHTMLElement CurrentElement { [MethodImpl(MethodImplOptions.InternalCall), DispId(0x68030057), TypeLibFunc(TypeLibFuncFlags.FNonBrowsable)] [return: MarshalAs(UnmanagedType.Interface)] get; [MethodImpl(MethodImplOptions.InternalCall), DispId(0x68030057), TypeLibFunc(TypeLibFuncFlags.FNonBrowsable)] [param: In, MarshalAs(UnmanagedType.Interface)] set; }
        [DispId(0x68030056)]
        bool ShowRightClickClipboardmenu { [MethodImpl(MethodImplOptions.InternalCall), DispId(0x68030056)] get; [MethodImpl(MethodImplOptions.InternalCall), DispId(0x68030056)] [param: In] set; }
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6003007d)]
        void setLicenceKey([In, Out, MarshalAs(UnmanagedType.BStr)] ref string LicKey);
        [DispId(0x6803007E)]
        int Handle { [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6803007E)] get; }
        [DispId(0x6803007F)]
        ControlBorderStyle BorderStyle { [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6803007F)] get; [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6803007F)] [param: In] set; }
        /// <summary>
        /// Title setter for this view. It takes the string by reference and shares its DispId with
        /// the getter that follows.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(0x68030080)]
        void set_DocumentTitle([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);
        /// <summary>
        /// The title comes back as a BSTR marshaled into a managed string. It is the last slot of
        /// this interface.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(0x68030080)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_DocumentTitle();
    }
}
