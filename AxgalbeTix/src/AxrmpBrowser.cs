using System;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
namespace AxgalbeTix
{
	/// <summary>
	/// Wrapper für dalnorenBrowser ActiveX Control
	/// </summary>
	[DesignTimeVisible(true)]
	[ClsidAttribute("{1394d046-2706-4ea6-9587-c4db8638f56c}")]
	[DefaultEvent("HTMLClick")]
	public class AxrmpBrowser : AxHost
	{
        /// <summary>
        /// Stays null until AttachInterfaces succeeds. Every public member checks it first and
        /// throws InvalidActiveXStateException rather than calling into an absent component.
        /// </summary>
        private galbeTix.dalnorenBrowser ocx = null;

		/// <summary>
		/// Kept in a field so the sink object lives as long as the connection that references it.
		/// </summary>
		private AxrmpBrowserEventMulticaster eventMulticaster = null;
		/// <summary>
		/// Set only by CreateSink and used by DetachSink to undo the connection.
		/// </summary>
		private AxHost.ConnectionPointCookie cookie;

		/// <summary>
		/// The CLSID string must match the ClsidAttribute on the class. AxHost uses it to create
		/// the component instance.
		/// </summary>
		public AxrmpBrowser () : base ("1394d046-2706-4ea6-9587-c4db8638f56c")
		{
		}

		/// <summary>The HTML document associated with this WebBrowser control. Read-only.</summary>
		[Browsable(false)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(1745027167)]
		public virtual mshtml.DispHTMLDocument Document
		{
			get 
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("Document", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.Document;
			}
		}

		/// <summary>The HTML body associated with this WebBrowser control. Read-Write.</summary>
		[Bindable(BindableSupport.Default)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(1745027166)]
		public virtual string bodyHTML
		{
			get 
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("bodyHTML", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.bodyHTML;
			}
			set 
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("bodyHTML", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.bodyHTML = value;
			}
		}

		/// <summary>Set this if you want to alter the original cssfile specified in the header of the HTML document. Read-Write.</summary>
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(1745027165)]
		public virtual bool CSSHttp
		{
			get 
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("CSSHttp", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.CSSHttp;
			}
			set 
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("CSSHttp", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.CSSHttp = value;
			}
		}

		/// <summary>Placeholder for the current CSS Text. Early binding allows you to change the CSSHTTP property. Read-Write.</summary>
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(1745027164)]
		public virtual string CSSText
		{
			get 
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("CSSText", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.CSSText;
			}
			set 
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("CSSText", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.CSSText = value;
			}
		}

		/// <summary>The HTML file Base HREF to be used as base reference. Normally, use this Property only if you want to use relativ HMTL pages. See also dalnorenBrowser Property "allHTML". Read-Write.</summary>
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(1745027163)]
		public virtual string BaseHREF
		{
			get 
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("BaseHREF", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.BaseHREF;
			}
			set 
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("BaseHREF", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.BaseHREF = value;
			}
		}

		/// <summary>The HTML content associated with this WebBrowser control. Read-write.</summary>
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(1745027162)]
		public virtual string allHTML
		{
			get 
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("allHTML", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.allHTML;
			}
			set 
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("allHTML", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.allHTML = value;
			}
		}

		/// <summary>Set this to true, if you want to respond only to the messages not handled by the dalnorenBrowser Control. Read-Write.</summary>
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(1745027161)]
		public virtual bool RespondToEvents
		{
			get 
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("RespondToEvents", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.RespondToEvents;
			}
			set 
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("RespondToEvents", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.RespondToEvents = value;
			}
		}

		/// <summary>Set this to true if you want to process MouseSelects and ClipboardCopyToggle. Read-Write.</summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(1745027160)]
		public virtual bool AllowMouseSelect
		{
			get 
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("AllowMouseSelect", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.AllowMouseSelect;
			}
			set 
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("AllowMouseSelect", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.AllowMouseSelect = value;
			}
		}

		/// <summary>Read/Write HTML element on which the mouse is located. Set to null explicitly if you want to clear it.</summary>
		[Browsable(false)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(1745027159)]
		public virtual mshtml.IHTMLElement CurrentElement
		{
			get 
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("CurrentElement", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				// Setting this to null clears the current element, as the summary states.
				return ocx.CurrentElement;
			}
			set 
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("CurrentElement", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.CurrentElement = value;
			}
		}

		/// <summary>Set to false if you don't want to show the folowing menu items: Copy, Copy Image or Hyperlink, Add To favorites, View Source, Properties. (The menu shown, when you right click on the dalnorenBrowser Control). Read-Write/Default: True.</summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(1745027158)]
		public virtual bool ShowRightClickClipboardmenu
		{
			get 
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("ShowRightClickClipboardmenu", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.ShowRightClickClipboardmenu;
			}
			set 
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("ShowRightClickClipboardmenu", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.ShowRightClickClipboardmenu = value;
			}
		}

		/// <summary>Handle of the dalnorenBrowser Control. Read-Only.</summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(1745027198)]
		public virtual int CtlHandle
		{
			get 
			{
                if (ocx == null)
				{
                    throw new AxHost.InvalidActiveXStateException("CtlHandle", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				// Returns the component's own handle as an int, which is separate from this
				// AxHost's Handle.
				return ocx.Handle;
			}
		}

		/// <summary>Border type. Read-Write.0-None Border, 1-Single Border.</summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(1745027199)]
		public virtual galbeTix.ControlBorderStyle BorderStyle
		{
			get 
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("BorderStyle", AxHost.ActiveXInvokeKind.PropertyGet);
				}
                return ocx.BorderStyle;
			}
			set 
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("BorderStyle", AxHost.ActiveXInvokeKind.PropertySet);
				}
                ocx.BorderStyle = value;
			}
		}

		/// <summary>Get the Title from HTML Document Header.</summary>		
		public virtual string get_DocumentTitle()
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("get_DocumentTitle", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			return ocx.get_DocumentTitle();
		}

		/// <summary>Set the Licence Key to unlock the OCX Control.</summary>
		/// <param name="licKey">Key string of Licence.</param>
		public virtual void setLicenceKey(ref string licKey)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("setLicenceKey", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			// The key is passed by reference, so the component may rewrite licKey in the caller's
			// variable.
			ocx.setLicenceKey(ref licKey);
		}

		/// <summary>Triggers processing of the HTML file specified in the function call.</summary>
		/// <param name="sURL">HTML File to be processed.</param>
		public virtual void OpenURL(ref string sURL)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("OpenURL", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			// By-reference for the same interop reason. The caller must pass an assignable
			// variable, not a literal.
			ocx.OpenURL(ref sURL);
		}

		/// <summary>This function opens up the PageSetup Dialog of the application.</summary>
		public virtual void pageSetupDocument()
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("pageSetupDocument", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			ocx.pageSetupDocument();
		}

		/// <summary>This function opens up the Standard Print Dialog of the Application, after it shows the Preview of the HTML page just shown by the dalnorenBrowser Control.</summary>
		public virtual void printPreviewDocument()
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("printPreviewDocument", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			ocx.printPreviewDocument();
		}

		/// <summary>This function directly sends the HTML page shown by the dalnorenBrowser control to the default printer. If you don't want a print dialog set to cancel value to 'False' (Default). Otherwise pass a 'True' to the function.</summary>
		/// <param name="dontShowDialog">Parameter defining if the Standard Print Dialog should be shown.</param>
		public virtual void printDocument([Optional] ref bool dontShowDialog)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("printDocument", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			ocx.printDocument(ref dontShowDialog);
		}

		/// <summary>Get the HTML pasted into the Clipboard by the CopyToClipboard function.</summary>		
		public virtual string GetClipboardHTML()
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("GetClipboardHTML", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			return ocx.GetClipboardHTML();
		}

        /// <summary>Change the menu state of a custom menu. It changes always the submenu attached to the menubar item. Not all three possible parameter are necessary to use.</summary>
		/// <param name="name">Name of the menu item to change.</param>
		/// <param name="checked">'True' Only the chosen item is checked.</param>
		/// <param name="enabled">'True' When not enabled item is grayed out.</param>
		/// <param name="visible">'True' means the menu item is visible at the time the custom menu is popped up.</param>
		public virtual void MenuChange(ref string name, ref bool  @checked, ref bool  enabled, ref bool  visible)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("MenuChange", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			ocx.MenuChange(ref name, ref @checked, ref enabled, ref visible);
		}

		/// <summary>Removes a custom menu item.</summary>
		/// <param name="name">Name of the menu item to remove.</param>
		public virtual bool MenuRemove(ref string name)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("MenuRemove", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			// A bool result lets callers tell whether an item with this name was actually removed.
			return ocx.MenuRemove(ref name);
		}

		/// <summary>Adds a custom menu item that is shown when you right click with your mouse over the dalnorenBrowser Control.</summary>
		/// <param name="name">Name of the menu item to add (unique string).</param>
		/// <param name="menuText">Item Name that should be shown in the menu.</param>
		/// <param name="enabled">Where needed set this parameter to false, so that the menu appears disabled. (default = true).</param>
		/// <param name="checked">Use this if you have a list of items, where only one item can be selected. (default = false).</param>
		/// <param name="visible">Item is not visible in the custom menu (default = true).</param>
		public virtual short MenuAdd(ref string name, ref string menuText, [Optional] ref bool  enabled, [Optional] ref bool  @checked, [Optional] ref bool  visible)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("MenuAdd", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			// The short result from the component is returned unchanged. Its meaning is defined by
			// the component.
			return ocx.MenuAdd(ref name, ref menuText, ref enabled, ref @checked, ref visible);
		}

		#region Events
		public event System.EventHandler FocusEvent
		{
			// Each add and remove accessor is Synchronized, so it locks on this instance.
			// Concurrent subscribe and unsubscribe calls cannot lose a delegate during Combine or
			// Remove. The same pattern applies to every event below.
			[MethodImpl(MethodImplOptions.Synchronized)]
			add 
			{
				onFocusEvent = (System.EventHandler) Delegate.Combine(onFocusEvent, value);
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			remove 
			{
				onFocusEvent = (System.EventHandler) Delegate.Remove(onFocusEvent, value);
			}
		}

		public event __dalnorenBrowser_ViewerErrorEventHandler ViewerError
		{
			[MethodImpl(MethodImplOptions.Synchronized)]
			add
			{
				onViewerError = (__dalnorenBrowser_ViewerErrorEventHandler) Delegate.Combine(onViewerError, value);
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			remove
			{
				onViewerError = (__dalnorenBrowser_ViewerErrorEventHandler) Delegate.Remove(onViewerError, value);
			}
		}

		public event System.EventHandler ClipboardCopyBeforeBegin
		{
			[MethodImpl(MethodImplOptions.Synchronized)]
			add 
			{
				onClipboardCopyBeforeBegin = (System.EventHandler) Delegate.Combine(onClipboardCopyBeforeBegin, value);
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			remove 
			{
				onClipboardCopyBeforeBegin = (System.EventHandler) Delegate.Remove(onClipboardCopyBeforeBegin, value);
			}
		}

		public event __dalnorenBrowser_ClipboardCopyCompletedEventHandler ClipboardCopyCompleted
		{
			[MethodImpl(MethodImplOptions.Synchronized)]
			add
			{
				onClipboardCopyCompleted = (__dalnorenBrowser_ClipboardCopyCompletedEventHandler) Delegate.Combine(onClipboardCopyCompleted, value);
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			remove
			{
				onClipboardCopyCompleted = (__dalnorenBrowser_ClipboardCopyCompletedEventHandler) Delegate.Remove(onClipboardCopyCompleted, value);
			}
		}

		public event System.EventHandler CustomMenuBeforeClick
		{
			[MethodImpl(MethodImplOptions.Synchronized)]
			add 
			{
				onCustomMenuBeforeClick = (System.EventHandler) Delegate.Combine(onCustomMenuBeforeClick, value);
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			remove 
			{
				onCustomMenuBeforeClick = (System.EventHandler) Delegate.Remove(onCustomMenuBeforeClick, value);
			}
		}

		public event __dalnorenBrowser_CustomMenuClickEventHandler CustomMenuClick
		{
			[MethodImpl(MethodImplOptions.Synchronized)]
			add 
			{
				onCustomMenuClick = (__dalnorenBrowser_CustomMenuClickEventHandler) Delegate.Combine(onCustomMenuClick, value);
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			remove 
			{
				onCustomMenuClick = (__dalnorenBrowser_CustomMenuClickEventHandler) Delegate.Remove(onCustomMenuClick, value);
			}
		}

		public event System.EventHandler HTMLRightClick
		{
			[MethodImpl(MethodImplOptions.Synchronized)]
			add 
			{
				onHTMLRightClick = (System.EventHandler) Delegate.Combine(onHTMLRightClick, value);
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			remove 
			{
				onHTMLRightClick = (System.EventHandler) Delegate.Remove(onHTMLRightClick, value);
			}
		}

        public event System.EventHandler HTMLClick
		{
			[MethodImpl(MethodImplOptions.Synchronized)]
			add 
			{
				onHTMLClick = (System.EventHandler) Delegate.Combine(onHTMLClick, value);
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			remove 
			{
				onHTMLClick = (System.EventHandler) Delegate.Remove(onHTMLClick, value);
			}
		}
		#endregion

		#region Wrapper logic for multi-casting events back to clients

        /// <summary>
        /// Connects the multicaster to the component's __dalnorenBrowser event interface through a
        /// connection point. Any failure is swallowed, which leaves cookie null and no events
        /// raised. DetachSink relies on its own catch to survive that case.
        /// </summary>
        protected override void CreateSink()
        {
            try
            {
                eventMulticaster = new AxrmpBrowserEventMulticaster(this);
                // The ocx passed here must already be set by AttachInterfaces. If it is null,
                // construction throws and the empty catch hides it.
                cookie = new AxHost.ConnectionPointCookie(this.ocx, eventMulticaster,  typeof(galbeTix.__dalnorenBrowser));
            }
            catch (System.Exception)
            {
            }
        }

        /// <summary>
        /// If CreateSink failed, cookie is null and Disconnect throws. The empty catch absorbs
        /// this, so teardown still goes ahead.
        /// </summary>
        protected override void DetachSink()
        {
            try
            {
                cookie.Disconnect();
            }
            catch (System.Exception)
            {
            }
        }

		/// <summary>
		/// Caches the typed interface that every property and method checks for null. If the cast
		/// fails, the exception is swallowed and ocx stays null. Later member calls then throw
		/// InvalidActiveXStateException instead of failing here.
		/// </summary>
		protected override void AttachInterfaces()
		{
			try
			{
                ocx = (galbeTix.dalnorenBrowser)this.GetOcx();
			}
			catch (System.Exception)
			{
			}
		}

		/// <summary>
		/// Each Raise method tests the field for null and then invokes it. The read is not copied
		/// to a local, so an unsubscribe on another thread between the test and the call could
		/// leave it null.
		/// </summary>
		internal void RaiseOnFocusEvent(object sender, EventArgs e)
		{
			if (onFocusEvent != null)
			{
				onFocusEvent(sender, e);
			}
		}

		/// <summary>
		/// Handlers receive the same mutable event object that ViewerError later reads back. The
		/// last handler's edits win.
		/// </summary>
		internal void RaiseOnViewerError(object sender, __dalnorenBrowser_ViewerErrorEvent e)
		{
			if (onViewerError != null)
			{
				onViewerError(sender, e);
			}
		}

		internal void RaiseOnClipboardCopyBeforeBegin(object sender, EventArgs e)
		{
			if (onClipboardCopyBeforeBegin != null)
			{
				onClipboardCopyBeforeBegin(sender, e);
			}
		}

		internal void RaiseOnClipboardCopyCompleted(object sender, __dalnorenBrowser_ClipboardCopyCompletedEvent e)
		{
			if (onClipboardCopyCompleted != null)
			{
				onClipboardCopyCompleted(sender, e);
			}
		}

		internal void RaiseOnCustomMenuBeforeClick(object sender, EventArgs e)
		{
			if (onCustomMenuBeforeClick != null)
			{
				onCustomMenuBeforeClick(sender, e);
			}
		}

		internal void RaiseOnCustomMenuClick(object sender, __dalnorenBrowser_CustomMenuClickEvent e)
		{
			if (onCustomMenuClick != null)
			{
				onCustomMenuClick(sender, e);
			}
		}

		internal void RaiseOnHTMLRightClick(object sender, EventArgs e)
		{
			if (onHTMLRightClick != null)
			{
				onHTMLRightClick(sender, e);
			}
		}

		internal void RaiseOnHTMLClick(object sender, EventArgs e)
		{
			if (onHTMLClick != null)
			{
				onHTMLClick(sender, e);
			}
		}

		private EventHandler onFocusEvent;

		private __dalnorenBrowser_ViewerErrorEventHandler onViewerError;

		private EventHandler onClipboardCopyBeforeBegin;

		private __dalnorenBrowser_ClipboardCopyCompletedEventHandler onClipboardCopyCompleted;

		private EventHandler onCustomMenuBeforeClick;

		private __dalnorenBrowser_CustomMenuClickEventHandler onCustomMenuClick;

		private EventHandler onHTMLRightClick;

		private EventHandler onHTMLClick;

		#endregion
	}

    /// <summary>
    /// Carries ViewerError data with public mutable fields so handlers can change the values
    /// returned to the component.
    /// </summary>
    public class __dalnorenBrowser_ViewerErrorEvent
    {
        public int errNo;
        public string errDesc;
        
        public __dalnorenBrowser_ViewerErrorEvent(int errNo, string errDesc)
        {
            this.errNo = errNo;
            this.errDesc = errDesc;
        }
    }// __dalnorenBrowser_ViewerErrorEvent
    
    /// <summary>
    /// The single writable clip_Format field is copied back to the component after handlers run.
    /// </summary>
    public class __dalnorenBrowser_ClipboardCopyCompletedEvent
    {
        public galbeTix.br_Format clip_Format;
        
        public __dalnorenBrowser_ClipboardCopyCompletedEvent(galbeTix.br_Format clip_Format)
        {
            this.clip_Format = clip_Format;
        }
    }// __dalnorenBrowser_ClipboardCopyCompletedEvent
    
    /// <summary>
    /// Fields are public and writable so CustomMenuClick can copy handler changes back to the
    /// component.
    /// </summary>
    public class __dalnorenBrowser_CustomMenuClickEvent
    {
        public string name;
        public short index;
        public bool @checked;
        public bool enabled;
        
        public __dalnorenBrowser_CustomMenuClickEvent(string name, short index, bool @checked, bool enabled)
        {
            this.name = name;
            this.index = index;
            this.@checked = @checked;
            this.enabled = enabled;
        }
    }// __dalnorenBrowser_CustomMenuClickEvent
    
    /// <summary>
    /// Implements the component's event interface and forwards each callback to the owning wrapper.
    /// The sender is always the wrapper, never the component, so subscribers see the Windows Forms
    /// control.
    /// </summary>
    public class AxrmpBrowserEventMulticaster : galbeTix.__dalnorenBrowser
    {
        AxrmpBrowser parent;

        public AxrmpBrowserEventMulticaster(AxrmpBrowser parent)
        {
            this.parent = parent;
        }

        public virtual void Focus()
        {
            parent.RaiseOnFocusEvent(parent, new System.EventArgs());
        }

        /// <summary>
        /// Copies the handler's values back into the ref parameters, so a handler that edits
        /// e.errNo or e.errDesc changes what the component receives on return. Removing these two
        /// lines would turn the event into a read-only notification.
        /// </summary>
        public virtual void ViewerError(ref int errNo, ref string errDesc)
        {
            __dalnorenBrowser_ViewerErrorEvent _e = new __dalnorenBrowser_ViewerErrorEvent(errNo, errDesc);
            parent.RaiseOnViewerError(parent, _e);
            errNo = _e.errNo;
            errDesc = _e.errDesc;
        }

        public virtual void ClipboardCopyBeforeBegin()
        {
            parent.RaiseOnClipboardCopyBeforeBegin(parent, new System.EventArgs());
        }

        /// <summary>
        /// The clip_Format a handler leaves in the event object is handed back to the component
        /// through the ref parameter.
        /// </summary>
        public virtual void ClipboardCopyCompleted(ref galbeTix.br_Format clip_Format)
        {
            __dalnorenBrowser_ClipboardCopyCompletedEvent _e = new __dalnorenBrowser_ClipboardCopyCompletedEvent(clip_Format);
            parent.RaiseOnClipboardCopyCompleted(parent, _e);
            clip_Format = _e.clip_Format;
        }

        public virtual void CustomMenuBeforeClick()
        {
            parent.RaiseOnCustomMenuBeforeClick(parent, new System.EventArgs());
        }

        public virtual void CustomMenuClick(ref string name, ref short index, ref bool @checked, ref bool enabled)
        {
            __dalnorenBrowser_CustomMenuClickEvent _e = new __dalnorenBrowser_CustomMenuClickEvent(name, index, @checked, enabled);
            parent.RaiseOnCustomMenuClick(parent, _e);
            name = _e.name;
            index = _e.index;
            @checked = _e.@checked;
            enabled = _e.enabled;
        }

        public virtual void HTMLRightClick()
        {
            parent.RaiseOnHTMLRightClick(parent, new System.EventArgs());
        }

        public virtual void HTMLClick()
        {
            parent.RaiseOnHTMLClick(parent, new System.EventArgs());
        }
    }// AxrmpBrowserEventMulticaster
    
    /// <summary>Notification that a viewer error occurred, such as "URL not found."</summary>
    public delegate void __dalnorenBrowser_ViewerErrorEventHandler(object sender, __dalnorenBrowser_ViewerErrorEvent e);
    /// <summary>Notification that a viewer has completed language dependent information access (To clipboard).</summary>
    public delegate void __dalnorenBrowser_ClipboardCopyCompletedEventHandler(object sender, __dalnorenBrowser_ClipboardCopyCompletedEvent e);
    /// <summary>With this event you can find out which of your custom menus was clicked.</summary>
    public delegate void __dalnorenBrowser_CustomMenuClickEventHandler(object sender, __dalnorenBrowser_CustomMenuClickEvent e);

}
