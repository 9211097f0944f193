/*
 * Declares the .NET side of a COM HTML viewer control: a hidden IDispatch interface listing its
 * methods and properties, and an imported coclass that implements it along with two more
 * interfaces and declares eight events. None of this runs managed logic. Every extern member is
 * forwarded by the runtime's COM interop to the control, which is created when the class is
 * instantiated with new. Calls through the interface are bound by DispId, so the DispIds, BSTR
 * marshaling and ref or optional shapes must match the control's type library, and the class's
 * DispIds must agree with the interface's. HTML moves in and out as BSTR strings, and the live
 * document is reached through the mshtml DispHTMLDocument type.
 */
using mshtml;
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace galbeTix
{
    /// <summary>
    /// The Guid is the interface ID. InterfaceIsIDispatch makes every call late-bound through
    /// IDispatch::Invoke using the DispId on each member, so the order of members here does not
    /// decide which control function runs. FHidden only hides the interface from type browsers.
    /// </summary>
    [Guid("13496B02-C412-436A-B4D5-621AB0C617D6"), ComImport, TypeLibType(TypeLibTypeFlags.FHidden), InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface dalnorenBrowser
    {
        /// <summary>
        /// All five parameters are by-ref BSTR or bool, so each argument must be a variable, and
        /// the control may write back into it. When the flags are omitted, Enabled and Visible
        /// default to true and Checked to false. The short result is passed through from the
        /// control unchanged.
        /// </summary>
        [DispId(0x60030060)]
        short MenuAdd([In, Out, MarshalAs(UnmanagedType.BStr)] ref string Name, [In, Out, MarshalAs(UnmanagedType.BStr)] ref string MenuText, [In, Out, Optional, DefaultParameterValue(true)] ref bool Enabled, [In, Out, Optional, DefaultParameterValue(false)] ref bool Checked, [In, Out, Optional, DefaultParameterValue(true)] ref bool Visible);
        /// <summary>
        /// Takes Name by reference, like MenuAdd, and returns the control's bool as is.
        /// </summary>
        [DispId(0x60030061)]
        bool MenuRemove([In, Out, MarshalAs(UnmanagedType.BStr)] ref string Name);
        /// <summary>
        /// Unlike MenuAdd, no flag has a default, so all three must be passed. The order here is
        /// Checked, Enabled, Visible, while MenuAdd uses Enabled, Checked, Visible, so copying
        /// arguments between the two calls can silently swap flags.
        /// </summary>
        [DispId(0x60030062)]
        void MenuChange([In, Out, MarshalAs(UnmanagedType.BStr)] ref string Name, [In, Out] ref bool Checked, [In, Out] ref bool Enabled, [In, Out] ref bool Visible);
        /// <summary>
        /// The control returns a BSTR, which the marshaler turns into a managed string.
        /// </summary>
        [return: MarshalAs(UnmanagedType.BStr)]
        [DispId(0x6003006D)]
        string GetClipboardHTML();
        /// <summary>
        /// Read-only. The control returns an interface pointer, which the runtime wraps as the
        /// mshtml DispHTMLDocument type so the document can be walked with the mshtml API.
        /// </summary>
        [DispId(0x6803005F)]
        DispHTMLDocument Document { [DispId(0x6803005F), MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.Interface)] get; }
        /// <summary>
        /// Both accessors marshal the string as a BSTR. The TypeLibFunc flags mark the property as
        /// bindable, request-edit and default-bind in the type library. That is metadata for
        /// containers and does not change how .NET marshals the call.
        /// </summary>
        [DispId(0x6803005E)]
        string bodyHTML { [DispId(0x6803005E), TypeLibFunc(TypeLibFuncFlags.FBindable | TypeLibFuncFlags.FRequestEdit | TypeLibFuncFlags.FDisplayBind | TypeLibFuncFlags.FDefaultBind), MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.BStr)] get; [DispId(0x6803005E), TypeLibFunc(TypeLibFuncFlags.FBindable | TypeLibFuncFlags.FRequestEdit | TypeLibFuncFlags.FDisplayBind | TypeLibFuncFlags.FDefaultBind), MethodImpl(MethodImplOptions.InternalCall)] [param: In, MarshalAs(UnmanagedType.BStr)] set; }
        [DispId(0x6803005D)]
        bool CSSHttp { [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6803005D)] get; [DispId(0x6803005D), MethodImpl(MethodImplOptions.InternalCall)] [param: In] set; }
        [DispId(0x6803005C)]
        string CSSText { [DispId(0x6803005C), MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.BStr)] get; [DispId(0x6803005C), MethodImpl(MethodImplOptions.InternalCall)] [param: In, MarshalAs(UnmanagedType.BStr)] set; }
        [DispId(0x6803005B)]
        string BaseHREF { [DispId(0x6803005B), MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.BStr)] get; [DispId(0x6803005B), MethodImpl(MethodImplOptions.InternalCall)] [param: In, MarshalAs(UnmanagedType.BStr)] set; }
        [DispId(0x6803005A)]
        string allHTML { [DispId(0x6803005A), MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.BStr)] get; [DispId(0x6803005A), MethodImpl(MethodImplOptions.InternalCall)] [param: In, MarshalAs(UnmanagedType.BStr)] set; }
        /// <summary>
        /// Passing nothing sends DontShowDialog as false. Because it is by reference, an explicit
        /// value must come from a variable.
        /// </summary>
        [DispId(0x60030079)]
        void printDocument([In, Out, Optional, DefaultParameterValue(false)] ref bool DontShowDialog);
        [DispId(0x6003007A)]
        void printPreviewDocument();
        [DispId(0x6003007B)]
        void pageSetupDocument();
        [DispId(0x68030059)]
        bool RespondToEvents { [MethodImpl(MethodImplOptions.InternalCall), DispId(0x68030059)] get; [DispId(0x68030059), MethodImpl(MethodImplOptions.InternalCall)] [param: In] set; }
        [DispId(0x68030058)]
        bool AllowMouseSelect { [DispId(0x68030058), MethodImpl(MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.InternalCall), DispId(0x68030058)] [param: In] set; }
        /// <summary>
        /// sURL is by reference, so callers pass a variable, and the control may change its
        /// contents.
        /// </summary>
        [DispId(0x6003007C)]
        void OpenURL([In, Out, MarshalAs(UnmanagedType.BStr)] ref string sURL);
        /// <summary>
        /// Both the getter and the setter pass an IHTMLElement interface pointer. FNonBrowsable
        /// keeps the property out of property browsers without limiting code access.
        /// </summary>
        [DispId(0x68030057)]
        IHTMLElement CurrentElement { [MethodImpl(MethodImplOptions.InternalCall), TypeLibFunc(TypeLibFuncFlags.FNonBrowsable), DispId(0x68030057)] [return: MarshalAs(UnmanagedType.Interface)] get; [TypeLibFunc(TypeLibFuncFlags.FNonBrowsable), DispId(0x68030057), MethodImpl(MethodImplOptions.InternalCall)] [param: In, MarshalAs(UnmanagedType.Interface)] set; }
        [DispId(0x68030056)]
        bool ShowRightClickClipboardmenu { [DispId(0x68030056), MethodImpl(MethodImplOptions.InternalCall)] get; [DispId(0x68030056), MethodImpl(MethodImplOptions.InternalCall)] [param: In] set; }
        [DispId(0x6003007D)]
        void setLicenceKey([In, Out, MarshalAs(UnmanagedType.BStr)] ref string LicKey);
        /// <summary>
        /// Read-only, returned as a 32-bit int.
        /// </summary>
        [DispId(0x6803007E)]
        int Handle { [DispId(0x6803007E), MethodImpl(MethodImplOptions.InternalCall)] get; }
        [DispId(0x6803007F)]
        ControlBorderStyle BorderStyle { [DispId(0x6803007F), MethodImpl(MethodImplOptions.InternalCall)] get; [DispId(0x6803007F), MethodImpl(MethodImplOptions.InternalCall)] [param: In] set; }
        /// <summary>
        /// The title is exposed as a pair of plain methods sharing DispId 0x68030080 instead of a
        /// C# property, so callers invoke set_DocumentTitle and get_DocumentTitle by name. The
        /// setter takes its value by reference.
        /// </summary>
        [DispId(0x68030080), MethodImpl(MethodImplOptions.InternalCall)]
        void set_DocumentTitle([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);
        [return: MarshalAs(UnmanagedType.BStr)]
        [DispId(0x68030080), MethodImpl(MethodImplOptions.InternalCall)]
        string get_DocumentTitle();
    }

    /// <summary>
    /// ComImport with this Guid means that new dalnorenBrowserClass() asks COM to create the object
    /// with this class ID, so construction fails unless the control is registered. ClassInterface
    /// None stops the runtime from generating a class interface. The ComSourceInterfaces string
    /// names one event source interface, ended with the double null the format requires, and the
    /// runtime uses it to hook up the events below.
    /// </summary>
    [ComImport, ClassInterface(ClassInterfaceType.None), ComSourceInterfaces("galbeTix.__dalnorenBrowser\0\0"), Guid("1394D046-2706-4EA6-9587-C4DB8638F56C"), TypeLibType(TypeLibTypeFlags.FControl)]
    public class dalnorenBrowserClass : _dalnorenBrowser, dalnorenBrowser, __dalnorenBrowser_Event
    {
        /// <summary>
        /// Every extern member here has no managed body. InternalCall tells the runtime to route
        /// the call to the underlying COM object, and each DispId repeats the interface's value for
        /// the same member.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030060)]
        public virtual extern short MenuAdd([In, Out, MarshalAs(UnmanagedType.BStr)] ref string Name, [In, Out, MarshalAs(UnmanagedType.BStr)] ref string MenuText, [In, Out, Optional, DefaultParameterValue(true)] ref bool Enabled, [In, Out, Optional, DefaultParameterValue(false)] ref bool Checked, [In, Out, Optional, DefaultParameterValue(true)] ref bool Visible);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030061)]
        public virtual extern bool MenuRemove([In, Out, MarshalAs(UnmanagedType.BStr)] ref string Name);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030062)]
        public virtual extern void MenuChange([In, Out, MarshalAs(UnmanagedType.BStr)] ref string Name, [In, Out] ref bool Checked, [In, Out] ref bool Enabled, [In, Out] ref bool Visible);
        [return: MarshalAs(UnmanagedType.BStr)]
        [DispId(0x6003006D), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern string GetClipboardHTML();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030079)]
        public virtual extern void printDocument([In, Out, Optional, DefaultParameterValue(false)] ref bool DontShowDialog);
        [DispId(0x6003007A), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void printPreviewDocument();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6003007B)]
        public virtual extern void pageSetupDocument();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6003007C)]
        public virtual extern void OpenURL([In, Out, MarshalAs(UnmanagedType.BStr)] ref string sURL);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6003007D)]
        public virtual extern void setLicenceKey([In, Out, MarshalAs(UnmanagedType.BStr)] ref string LicKey);
        /// <summary>
        /// Mirrors the interface's title setter under the same DispId. It takes its value by
        /// reference, like every string parameter in this class.
        /// </summary>
        [DispId(0x68030080)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void set_DocumentTitle([In, Out, MarshalAs(UnmanagedType.BStr)] ref string p0);
        [return: MarshalAs(UnmanagedType.BStr)]
        [DispId(0x68030080), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern string get_DocumentTitle();
        [SpecialName, MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void _VtblGap7_482();
        /// <summary>
        /// The class repeats the interface's property DispIds. The TypeLibFunc flags that the
        /// interface carries on bodyHTML and CurrentElement are absent here.
        /// </summary>
        [DispId(0x6803005F)]
        public virtual extern DispHTMLDocument Document { [DispId(0x6803005F), MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.Interface)] get; }
        [DispId(0x6803005E)]
        public virtual extern string bodyHTML { [DispId(0x6803005E), MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.BStr)] get; [DispId(0x6803005E), MethodImpl(MethodImplOptions.InternalCall)] [param: In, MarshalAs(UnmanagedType.BStr)] set; }
        [DispId(0x6803005D)]
        public virtual extern bool CSSHttp { [DispId(0x6803005D), MethodImpl(MethodImplOptions.InternalCall)] get; [DispId(0x6803005D), MethodImpl(MethodImplOptions.InternalCall)] [param: In] set; }
        [DispId(0x6803005C)]
        public virtual extern string CSSText { [DispId(0x6803005C), MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.BStr)] get; [DispId(0x6803005C), MethodImpl(MethodImplOptions.InternalCall)] [param: In, MarshalAs(UnmanagedType.BStr)] set; }
        [DispId(0x6803005B)]
        public virtual extern string BaseHREF { [DispId(0x6803005B), MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.BStr)] get; [DispId(0x6803005B), MethodImpl(MethodImplOptions.InternalCall)] [param: In, MarshalAs(UnmanagedType.BStr)] set; }
        [DispId(0x6803005A)]
        public virtual extern string allHTML { [DispId(0x6803005A), MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.BStr)] get; [DispId(0x6803005A), MethodImpl(MethodImplOptions.InternalCall)] [param: In, MarshalAs(UnmanagedType.BStr)] set; }
        [DispId(0x68030059)]
        public virtual extern bool RespondToEvents { [DispId(0x68030059), MethodImpl(MethodImplOptions.InternalCall)] get; [DispId(0x68030059), MethodImpl(MethodImplOptions.InternalCall)] [param: In] set; }
        [DispId(0x68030058)]
        public virtual extern bool AllowMouseSelect { [DispId(0x68030058), MethodImpl(MethodImplOptions.InternalCall)] get; [DispId(0x68030058), MethodImpl(MethodImplOptions.InternalCall)] [param: In] set; }
        [DispId(0x68030057)]
        public virtual extern IHTMLElement CurrentElement { [DispId(0x68030057), MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.Interface)] get; [DispId(0x68030057), MethodImpl(MethodImplOptions.InternalCall)] [param: In, MarshalAs(UnmanagedType.Interface)] set; }
        [DispId(0x68030056)]
        public virtual extern bool ShowRightClickClipboardmenu { [DispId(0x68030056), MethodImpl(MethodImplOptions.InternalCall)] get; [DispId(0x68030056), MethodImpl(MethodImplOptions.InternalCall)] [param: In] set; }
        /// <summary>
        /// Same read-only Handle as on the interface, bound to DispId 0x6803007E.
        /// </summary>
        [DispId(0x6803007E)]
        public virtual extern int Handle { [DispId(0x6803007E), MethodImpl(MethodImplOptions.InternalCall)] get; }
        [DispId(0x6803007F)]
        public virtual extern ControlBorderStyle BorderStyle { [DispId(0x6803007F), MethodImpl(MethodImplOptions.InternalCall)] get; [DispId(0x6803007F), MethodImpl(MethodImplOptions.InternalCall)] [param: In] set; }
        /// <summary>
        /// Events are matched to the control's source interface by DispId, numbered 1 through 8,
        /// not by declaration order. Handlers are added and removed through runtime-supplied
        /// accessors.
        /// </summary>
        [DispId(1)]
        public virtual extern event __dalnorenBrowser_HTMLClickEventHandler HTMLClick;
        [DispId(2)]
        public virtual extern event __dalnorenBrowser_HTMLRightClickEventHandler HTMLRightClick;
        [DispId(3)]
        public virtual extern event __dalnorenBrowser_CustomMenuClickEventHandler CustomMenuClick;
        [DispId(4)]
        public virtual extern event __dalnorenBrowser_CustomMenuBeforeClickEventHandler CustomMenuBeforeClick;
        [DispId(5)]
        public virtual extern event __dalnorenBrowser_ClipboardCopyCompletedEventHandler ClipboardCopyCompleted;
        [DispId(6)]
        public virtual extern event __dalnorenBrowser_ClipboardCopyBeforeBeginEventHandler ClipboardCopyBeforeBegin;
        /// <summary>
        /// ViewerError is declared before Focus but carries DispId 8, while Focus below carries 7.
        /// Reordering these declarations is harmless, but changing either number would attach the
        /// handler to a different event.
        /// </summary>
        [DispId(8)]
        public virtual extern event __dalnorenBrowser_ViewerErrorEventHandler ViewerError;
        [DispId(7)]
        public virtual extern event __dalnorenBrowser_FocusEventHandler Focus;
    }
}
