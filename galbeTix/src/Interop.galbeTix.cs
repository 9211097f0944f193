/*
 * Declares the managed side of a COM browser control: a dispatch event interface, a dual method
 * interface, two enums, delegate types, a sink class and an event interface. The control fires an
 * event by calling a DispId on __dalnorenBrowser. The sink implements that interface, and each of
 * its methods calls the matching stored delegate if one is set. The delegates copy the event
 * signatures exactly, so ref arguments pass through unchanged and a handler's edits go back to the
 * control. Warning CS1591 (missing XML comment on a public member) is turned off for the whole
 * file and turned on again at its end.
 */
#pragma warning disable 1591

namespace galbeTix {

    /// <summary>
    /// ClassInterfaceType.None keeps the runtime from generating a class interface, so COM sees
    /// this sink only through __dalnorenBrowser and calls arrive by the DispIds declared there.
    /// </summary>
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    public sealed class __dalnorenBrowser_SinkHelper : __dalnorenBrowser {
        
        /// <summary>
        /// Each of the eight delegate fields is public, so code outside the class can assign or
        /// clear it. A null field means the matching event is dropped without error. Because each
        /// field is a single delegate, assigning replaces the handler rather than adding one.
        /// </summary>
        public __dalnorenBrowser_FocusEventHandler m_FocusDelegate;

        public __dalnorenBrowser_ViewerErrorEventHandler m_ViewerErrorDelegate;

        public __dalnorenBrowser_ClipboardCopyBeforeBeginEventHandler m_ClipboardCopyBeforeBeginDelegate;

        public __dalnorenBrowser_ClipboardCopyCompletedEventHandler m_ClipboardCopyCompletedDelegate;

        public __dalnorenBrowser_CustomMenuBeforeClickEventHandler m_CustomMenuBeforeClickDelegate;

        public __dalnorenBrowser_CustomMenuClickEventHandler m_CustomMenuClickDelegate;

        public __dalnorenBrowser_HTMLRightClickEventHandler m_HTMLRightClickDelegate;

        public __dalnorenBrowser_HTMLClickEventHandler m_HTMLClickDelegate;

        /// <summary>
        /// The constructor sets this to 0, and no method in this class reads or writes it after
        /// that; it is public so the sink's owner can keep a value with the sink.
        /// </summary>
        public int m_dwCookie;
        
        /// <summary>
        /// Every sink method follows the same pattern: test the field, then invoke it. Without the
        /// null test, an event firing with no handler would throw NullReferenceException inside the
        /// COM callback.
        /// </summary>
        public void Focus() {
            if ((this.m_FocusDelegate != null)) {
                this.m_FocusDelegate();
            }
        }
        
        /// <summary>
        /// errNo and errDesc are passed by ref, and the interface marks them In/Out, so any change
        /// a handler makes is marshalled back to the control when this returns.
        /// </summary>
        public void ViewerError(ref int errNo, ref string errDesc) {
            if ((this.m_ViewerErrorDelegate != null)) {
                this.m_ViewerErrorDelegate(ref errNo, ref errDesc);
            }
        }
        
        public void ClipboardCopyBeforeBegin() {
            if ((this.m_ClipboardCopyBeforeBeginDelegate != null)) {
                this.m_ClipboardCopyBeforeBeginDelegate();
            }
        }
        
        /// <summary>
        /// Clip_Format arrives as a br_Format, 0 for text or 1 for HTML, and a handler may
        /// overwrite it by ref.
        /// </summary>
        public void ClipboardCopyCompleted(ref br_Format Clip_Format) {
            if ((this.m_ClipboardCopyCompletedDelegate != null)) {
                this.m_ClipboardCopyCompletedDelegate(ref Clip_Format);
            }
        }
        
        public void CustomMenuBeforeClick() {
            if ((this.m_CustomMenuBeforeClickDelegate != null)) {
                this.m_CustomMenuBeforeClickDelegate();
            }
        }
        
        /// <summary>
        /// All four arguments pass through by ref. Name is marshalled as a BSTR, and a handler can
        /// change Checked or Enabled and have the change returned to the caller.
        /// </summary>
        public void CustomMenuClick(ref string Name, ref short Index, ref bool Checked, ref bool Enabled) {
            if ((this.m_CustomMenuClickDelegate != null)) {
                this.m_CustomMenuClickDelegate(ref Name, ref Index, ref Checked, ref Enabled);
            }
        }
        
        public void HTMLRightClick() {
            if ((this.m_HTMLRightClickDelegate != null)) {
                this.m_HTMLRightClickDelegate();
            }
        }
        
        public void HTMLClick() {
            if ((this.m_HTMLClickDelegate != null)) {
                this.m_HTMLClickDelegate();
            }
        }
        
        /// <summary>
        /// Being internal, the sink can only be created inside this assembly. Every assignment here
        /// sets a field to its type's default, so the constructor's effect is the same as an empty
        /// one.
        /// </summary>
        internal __dalnorenBrowser_SinkHelper() {
            this.m_dwCookie = 0;
            this.m_FocusDelegate = null;
            this.m_ViewerErrorDelegate = null;
            this.m_ClipboardCopyBeforeBeginDelegate = null;
            this.m_ClipboardCopyCompletedDelegate = null;
            this.m_CustomMenuBeforeClickDelegate = null;
            this.m_CustomMenuClickDelegate = null;
            this.m_HTMLRightClickDelegate = null;
            this.m_HTMLClickDelegate = null;
        }
    }

    /// <summary>
    /// The GUID ties this enum to its type-library entry. Since vbNone is 0, a field of this type
    /// with no value set reads as vbNone.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("7513906A-D682-4B25-A68E-194AF30577D4")]
    public enum ControlBorderStyle {
        
        vbSingle = 1,
        
        vbNone = 0,
    }

    /// <summary>
    /// ComImport with InterfaceIsIDispatch means calls go through IDispatch::Invoke by DispId, not
    /// by vtable slot. Declaration order therefore doesn't matter; ViewerError (DispId 8) is
    /// declared before Focus (DispId 7) without effect. A DispId must match what the control fires,
    /// or the event reaches the wrong method or none.
    /// </summary>
    [System.Runtime.InteropServices.ComImport()]
    [System.Runtime.InteropServices.GuidAttribute("D836CFE1-BCCE-4AA4-B934-ABE65BB907B6")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FHidden | System.Runtime.InteropServices.TypeLibTypeFlags.FNonExtensible | System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
    [System.Runtime.InteropServices.InterfaceTypeAttribute(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIDispatch)]
    public interface __dalnorenBrowser {
        
        /// <summary>
        /// PreserveSig keeps the declared signature as it is, and InternalCall marks the method as
        /// implemented by the runtime rather than by a managed body; every member of this interface
        /// carries both flags.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1)]
        void HTMLClick();
        
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(2)]
        void HTMLRightClick();
        
        /// <summary>
        /// Each ref parameter carries In and Out, so values flow in both directions. Name crosses
        /// as a BSTR, which the marshaller converts to and from a managed string.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(3)]
        void CustomMenuClick([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] ref string Name, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref short Index, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref bool Checked, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref bool Enabled);
        
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(4)]
        void CustomMenuBeforeClick();
        
        /// <summary>
        /// The br_Format value is passed by reference, so the sink receives the control's variable
        /// rather than a copy it cannot return.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(5)]
        void ClipboardCopyCompleted([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref br_Format Clip_Format);
        
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(6)]
        void ClipboardCopyBeforeBegin();
        
        /// <summary>
        /// Holds DispId 8, one above Focus's 7, so DispIds here follow neither declaration order
        /// nor alphabetical order.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(8)]
        void ViewerError([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref int errNo, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] ref string errDesc);
        
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(7)]
        void Focus();
    }

    /// <summary>
    /// No InterfaceType attribute is given, so a ComImport interface defaults to dual, agreeing
    /// with the FDual flag. Managed calls then go through the vtable, which makes declaration order
    /// significant here, unlike in __dalnorenBrowser.
    /// </summary>
    [System.Runtime.InteropServices.ComImport()]
    [System.Runtime.InteropServices.GuidAttribute("EF292CF6-B53E-4B8F-A04F-45FAB62AD108")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FHidden | System.Runtime.InteropServices.TypeLibTypeFlags.FDual | System.Runtime.InteropServices.TypeLibTypeFlags.FNonExtensible | System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
    public interface _dalnorenBrowser {

        /// <summary>
        /// A SpecialName placeholder named in the _VtblGap pattern makes the runtime skip vtable
        /// slots ahead of MenuAdd. The later methods then reach their correct slots without the
        /// skipped members being declared. Removing it, or putting anything before it, would shift
        /// every following call onto the wrong slot.
        /// </summary>
        [System.Runtime.CompilerServices.SpecialName]
        void _VtblGap7_482();

        /// <summary>
        /// Enabled, Checked and Visible are optional, with defaults true, false and true. A caller
        /// passing only Name and MenuText adds an item that is enabled, unchecked and visible. The
        /// short result comes straight from the control.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610809440)]
        short MenuAdd([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] ref string Name, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] ref string MenuText, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.DefaultParameterValueAttribute(true)] ref bool Enabled, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.DefaultParameterValueAttribute(false)] ref bool Checked, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.DefaultParameterValueAttribute(true)] ref bool Visible);
        
        /// <summary>
        /// Only Name identifies the item to remove; the bool result is the control's and isn't
        /// interpreted here.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610809441)]
        bool MenuRemove([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] ref string Name);
        
        /// <summary>
        /// Unlike MenuAdd, none of these flags are optional, so every call must supply Checked,
        /// Enabled and Visible.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610809442)]
        void MenuChange([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] ref string Name, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref bool Checked, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref bool Enabled, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref bool Visible);
        
        /// <summary>
        /// The returned BSTR is converted to a managed string by the return MarshalAs attribute.
        /// </summary>
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610809453)]
        string GetClipboardHTML();

        /// <summary>
        /// DontShowDialog defaults to false, so a call with no argument passes false to the
        /// control.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610809465)]
        void printDocument([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.DefaultParameterValueAttribute(false)] ref bool DontShowDialog);
        
        /// <summary>
        /// Takes no arguments; the two declarations after it are also parameterless and sit in
        /// consecutive DispIds.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610809466)]
        void printPreviewDocument();
        
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610809467)]
        void pageSetupDocument();
        
        /// <summary>
        /// The URL string is passed by ref as a BSTR, so the control can write a changed value back
        /// into the caller's variable.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610809468)]
        void OpenURL([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] ref string sURL);
        
        /// <summary>
        /// The key is passed as a BSTR by ref like the other string arguments, so the control may
        /// also change it in place.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610809469)]
        void setLicenceKey([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] ref string LicKey);
        
        /// <summary>
        /// The put and get accessors share DispId 1745027200 and are marked SpecialName as property
        /// accessors. They are declared as plain methods, so callers invoke set_DocumentTitle and
        /// get_DocumentTitle directly. The setter must stay ahead of the getter to keep their
        /// vtable order.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialName]
        [System.Runtime.InteropServices.DispIdAttribute(1745027200)]
        void set_DocumentTitle([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] ref string p0);
        
        /// <summary>
        /// Returns the title as a BSTR converted to a managed string; it shares its DispId with
        /// set_DocumentTitle above.
        /// </summary>
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialName]
        [System.Runtime.InteropServices.DispIdAttribute(1745027200)]
        string get_DocumentTitle();
    }

    /// <summary>
    /// The value crosses COM as its integer, so 0 means text and 1 means HTML; any other integer
    /// would arrive as an unnamed br_Format value.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("C43F49B0-F204-44E5-A22A-3069870D29CA")]
    public enum br_Format {
        
        BR_FORMAT_HTML = 1,
        
        BR_FORMAT_TEXT = 0,
    }

    /// <summary>
    /// The delegates are hidden from COM because only managed code holds and invokes them. Each one
    /// mirrors a source-interface method, including its In/Out and BStr attributes, so the sink can
    /// forward arguments unchanged.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void __dalnorenBrowser_ClipboardCopyBeforeBeginEventHandler();

    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void __dalnorenBrowser_ClipboardCopyCompletedEventHandler([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref br_Format Clip_Format);

    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void __dalnorenBrowser_CustomMenuBeforeClickEventHandler();

    /// <summary>
    /// Parameter order here must match CustomMenuClick in __dalnorenBrowser, because the sink
    /// passes its arguments through position by position.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void __dalnorenBrowser_CustomMenuClickEventHandler([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] ref string Name, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref short Index, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref bool Checked, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref bool Enabled);

    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void __dalnorenBrowser_FocusEventHandler();

    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void __dalnorenBrowser_HTMLClickEventHandler();

    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void __dalnorenBrowser_HTMLRightClickEventHandler();

    /// <summary>
    /// errDesc keeps its BStr marshalling here so the delegate's signature stays identical to
    /// ViewerError on the source interface.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void __dalnorenBrowser_ViewerErrorEventHandler([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref int errNo, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] ref string errDesc);

    /// <summary>
    /// Managed view of the __dalnorenBrowser source interface: each event is added and removed
    /// through __dalnorenBrowser_EventProvider, which subscribes a sink on the control's connection
    /// point.
    /// </summary>
    [System.Runtime.InteropServices.ComEventInterfaceAttribute(typeof(__dalnorenBrowser), typeof(__dalnorenBrowser_EventProvider))]
    public interface __dalnorenBrowser_Event {
        
        /// <summary>
        /// Adding or removing a handler on any of these events goes to the provider type named in
        /// the attribute, not to a field on the control object.
        /// </summary>
        event __dalnorenBrowser_HTMLClickEventHandler HTMLClick;
        
        event __dalnorenBrowser_HTMLRightClickEventHandler HTMLRightClick;
        
        event __dalnorenBrowser_CustomMenuClickEventHandler CustomMenuClick;
        
        event __dalnorenBrowser_CustomMenuBeforeClickEventHandler CustomMenuBeforeClick;
        
        /// <summary>
        /// A handler on this event receives the br_Format by ref and can change it before the
        /// control continues.
        /// </summary>
        event __dalnorenBrowser_ClipboardCopyCompletedEventHandler ClipboardCopyCompleted;
        
        event __dalnorenBrowser_ClipboardCopyBeforeBeginEventHandler ClipboardCopyBeforeBegin;
        
        event __dalnorenBrowser_ViewerErrorEventHandler ViewerError;
        
        /// <summary>
        /// Each event here has a sink method of the same name, so the sink dispatches by name and
        /// DispId rather than by declaration order.
        /// </summary>
        event __dalnorenBrowser_FocusEventHandler Focus;
    }
}

#pragma warning restore 1591
