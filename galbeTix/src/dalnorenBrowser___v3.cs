/*
 * Declares a COM interface through which managed code calls an existing COM object: named menu
 * entries, clipboard HTML, the MSHTML document and current element, printing, URL opening and
 * display settings. No member has a managed body. The runtime forwards each call to the COM
 * object, marshaling strings as BSTRs and MSHTML types as COM interface pointers. Most string and
 * flag arguments are passed by ref, so the COM side can write new values back into the caller's
 * variables.
 */
namespace galbeTix
{
    using System;
    using System.Diagnostics.CodeAnalysis;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// The Guid must match the interface ID that the COM object answers to, or casting the object
    /// to this interface fails. Because of ComImport, the member order here sets the vtable slots
    /// used for early-bound calls, so reordering, adding or removing members sends calls to the
    /// wrong slots.
    /// </summary>
    [TypeLibType(TypeLibTypeFlags.FHidden)]
    [Guid("E706B48F-32B9-4A73-A8E9-D836075E9F5B")]
    [ComImport]
    public interface dalnorenBrowser___v3
    {
        /// <summary>
        /// Each DispId names the member for late-bound IDispatch calls and must match the COM
        /// type's IDs. The three flags are optional ref parameters, so C# callers may omit them and
        /// get Enabled true, Checked false and Visible true.
        /// </summary>
        [DispId(0x60030060)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        short MenuAdd(
            [In][Out][MarshalAs(UnmanagedType.BStr)] ref string Name,
            [In][Out][MarshalAs(UnmanagedType.BStr)] ref string MenuText,
            [In][Out, Optional, DefaultParameterValue(true)] ref bool Enabled,
            [In][Out, Optional, DefaultParameterValue(false)] ref bool Checked,
            [In][Out, Optional, DefaultParameterValue(true)] ref bool Visible);

        [DispId(0x60030061)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        bool MenuRemove(
            [In][Out][MarshalAs(UnmanagedType.BStr)] ref string Name);

        /// <summary>
        /// Unlike MenuAdd, every flag is required, and the order is Checked, Enabled, Visible
        /// rather than Enabled, Checked, Visible, so positional arguments copied from a MenuAdd
        /// call land on the wrong flags.
        /// </summary>
        [DispId(0x60030062)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void MenuChange(
            [In][Out][MarshalAs(UnmanagedType.BStr)] ref string Name,
            [In][Out] ref bool Checked,
            [In][Out] ref bool Enabled,
            [In][Out] ref bool Visible);

        /// <summary>
        /// The BSTR result becomes a managed string, and a null BSTR arrives as null.
        /// </summary>
        [DispId(0x6003006D)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string GetClipboardHTML();

        /// <summary>
        /// Read-only, with no setter. The runtime wraps the returned interface pointer in a
        /// runtime-callable wrapper typed as the MSHTML document.
        /// </summary>
        [DispId(0x6803005F)]
        mshtml.DispHTMLDocument Document
        {
            [DispId(0x6803005F), MethodImpl(MethodImplOptions.InternalCall)][return: MarshalAs(UnmanagedType.Interface)]
            get;
        }

        /// <summary>
        /// The flags mark this accessor as bindable, with a request to edit before a set and a
        /// change notice after it.
        /// </summary>
        [DispId(0x6803005E)]
        string bodyHTML
        {
            [DispId(0x6803005E), MethodImpl(MethodImplOptions.InternalCall)][return: MarshalAs(UnmanagedType.BStr)][TypeLibFunc(TypeLibFuncFlags.FBindable | TypeLibFuncFlags.FRequestEdit | TypeLibFuncFlags.FDisplayBind | TypeLibFuncFlags.FDefaultBind)]
            get;
            [DispId(0x6803005E), MethodImpl(MethodImplOptions.InternalCall), TypeLibFunc(TypeLibFuncFlags.FBindable | TypeLibFuncFlags.FRequestEdit | TypeLibFuncFlags.FDisplayBind | TypeLibFuncFlags.FDefaultBind)]
            [param: In, MarshalAs(UnmanagedType.BStr)]
            set;
        }

        /// <summary>
        /// With no MarshalAs, this bool crosses the COM boundary as VARIANT_BOOL, as do the other
        /// bool members here.
        /// </summary>
        [DispId(0x6803005D)]
        bool CSSHttp
        {
            [DispId(0x6803005D), MethodImpl(MethodImplOptions.InternalCall)]
            get;
            [DispId(0x6803005D), MethodImpl(MethodImplOptions.InternalCall)]
            [param: In]
            set;
        }

        [DispId(0x6803005C)]
        string CSSText
        {
            [DispId(0x6803005C), MethodImpl(MethodImplOptions.InternalCall)][return: MarshalAs(UnmanagedType.BStr)]
            get;
            [DispId(0x6803005C), MethodImpl(MethodImplOptions.InternalCall)]
            [param: In, MarshalAs(UnmanagedType.BStr)]
            set;
        }

        [DispId(0x6803005B)]
        string BaseHREF
        {
            [DispId(0x6803005B), MethodImpl(MethodImplOptions.InternalCall)][return: MarshalAs(UnmanagedType.BStr)]
            get;
            [DispId(0x6803005B), MethodImpl(MethodImplOptions.InternalCall)]
            [param: In, MarshalAs(UnmanagedType.BStr)]
            set;
        }

        [DispId(0x6803005A)]
        string allHTML
        {
            [DispId(0x6803005A), MethodImpl(MethodImplOptions.InternalCall)][return: MarshalAs(UnmanagedType.BStr)]
            get;
            [DispId(0x6803005A), MethodImpl(MethodImplOptions.InternalCall)]
            [param: In, MarshalAs(UnmanagedType.BStr)]
            set;
        }

        /// <summary>
        /// The flag is optional and defaults to false when a C# caller leaves it out.
        /// </summary>
        [DispId(0x60030079)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void printDocument(
            [In][Out, Optional, DefaultParameterValue(false)] ref bool DontShowDialog);

        [DispId(0x6003007A)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void printPreviewDocument();

        [DispId(0x6003007B)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void pageSetupDocument();

        [DispId(0x68030059)]
        bool RespondToEvents
        {
            [DispId(0x68030059), MethodImpl(MethodImplOptions.InternalCall)]
            get;
            [DispId(0x68030059), MethodImpl(MethodImplOptions.InternalCall)]
            [param: In]
            set;
        }

        [DispId(0x68030058)]
        bool AllowMouseSelect
        {
            [DispId(0x68030058), MethodImpl(MethodImplOptions.InternalCall)]
            get;
            [DispId(0x68030058), MethodImpl(MethodImplOptions.InternalCall)]
            [param: In]
            set;
        }

        /// <summary>
        /// Passed by ref, so the COM side may overwrite the caller's string.
        /// </summary>
        [DispId(0x6003007C)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void OpenURL(
            [In][Out][MarshalAs(UnmanagedType.BStr)] ref string sURL);

        /// <summary>
        /// FNonBrowsable hides this accessor from property browsers. The setter takes an MSHTML
        /// element interface.
        /// </summary>
        [DispId(0x68030057)]
        mshtml.IHTMLElement CurrentElement
        {
            [DispId(0x68030057), TypeLibFunc(TypeLibFuncFlags.FNonBrowsable), MethodImpl(MethodImplOptions.InternalCall)][return: MarshalAs(UnmanagedType.Interface)]
            get;
            [DispId(0x68030057), TypeLibFunc(TypeLibFuncFlags.FNonBrowsable), MethodImpl(MethodImplOptions.InternalCall)]
            [param: In, MarshalAs(UnmanagedType.Interface)]
            set;
        }

        [DispId(0x68030056)]
        bool ShowRightClickClipboardmenu
        {
            [DispId(0x68030056), MethodImpl(MethodImplOptions.InternalCall)]
            get;
            [DispId(0x68030056), MethodImpl(MethodImplOptions.InternalCall)]
            [param: In]
            set;
        }

        [DispId(0x6003007D)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void setLicenceKey(
            [In][Out][MarshalAs(UnmanagedType.BStr)] ref string LicKey);

        /// <summary>
        /// Read-only and exposed as a 32-bit int rather than an IntPtr.
        /// </summary>
        [DispId(0x6803007E)]
        int Handle
        {
            [DispId(0x6803007E), MethodImpl(MethodImplOptions.InternalCall)]
            get;
        }

        /// <summary>
        /// The enum crosses the boundary as its underlying integer value, so its values must match
        /// the COM type's numbering.
        /// </summary>
        [DispId(0x6803007F)]
        ControlBorderStyle BorderStyle
        {
            [DispId(0x6803007F), MethodImpl(MethodImplOptions.InternalCall)]
            get;
            [DispId(0x6803007F), MethodImpl(MethodImplOptions.InternalCall)]
            [param: In]
            set;
        }

        /// <summary>
        /// The title is declared as a SpecialName set/get method pair under one DispId instead of a
        /// property, because the setter takes its value by ref, which a C# property setter cannot
        /// do. Callers therefore invoke set_DocumentTitle and get_DocumentTitle directly.
        /// </summary>
        [DispId(0x68030080), MethodImpl(MethodImplOptions.InternalCall), SpecialName]
        void set_DocumentTitle([In][Out][MarshalAs(UnmanagedType.BStr)] ref string p0);
        [SpecialName, MethodImpl(MethodImplOptions.InternalCall), DispId(0x68030080)][return: MarshalAs(UnmanagedType.BStr)]
        string get_DocumentTitle();
    }
}
