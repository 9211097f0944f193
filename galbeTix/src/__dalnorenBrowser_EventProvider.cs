/*
 * Connects .NET event subscriptions on the __dalnorenBrowser_Event interface to a COM connection
 * point reached through the container object given to the constructor. Every add creates its own
 * __dalnorenBrowser_SinkHelper, advises it on the connection point, stores the returned cookie and
 * the one handler in it, and keeps it in a shared list. The connection point is looked up lazily
 * by the first add. It is released, and the list dropped, when the last sink is removed or on
 * Dispose, so a later add looks it up again. Every add, remove and Dispose takes the object's own
 * monitor, so these steps never interleave.
 */
namespace galbeTix
{
    internal sealed partial class __dalnorenBrowser_EventProvider : global::galbeTix.__dalnorenBrowser_Event, global::System.IDisposable
    {
        /// <summary>
        /// Runs only from the add methods, under the lock, when m_ConnectionPoint is null. It asks
        /// the container for the connection point of one outgoing interface and starts an empty
        /// sink list. Because the removes and Finalize always null the connection point and the
        /// list together, no advised sink can be lost when the list is replaced here.
        /// </summary>
        private void Init()
        {
            global::System.Runtime.InteropServices.UCOMIConnectionPoint tmp;
            global::System.Guid guid;
            // The sixteen bytes form the interface identifier passed to FindConnectionPoint; it is
            // a local because that call takes it by reference.
            guid = new global::System.Guid(new byte[] {
                    225, 
                    207, 
                    54, 
                    216, 
                    206, 
                    188, 
                    164, 
                    74, 
                    185, 
                    52, 
                    171, 
                    230, 
                    91, 
                    185, 
                    7, 
                    182});
            // If the lookup fails, the interop call throws, so the field assignments below are
            // skipped and the exception leaves the add method after its finally has released the
            // lock.
            this.m_ConnectionPointContainer.FindConnectionPoint(ref guid, out tmp);
            this.m_ConnectionPoint = tmp;
            // A new, empty list for every lookup; the remove methods compare its count with 1 to
            // decide when to release the connection point.
            this.m_aEventSinkHelpers = new global::System.Collections.ArrayList();
        }
        
        /// <summary>
        /// Set once by the constructor and read only by Init, each time a connection point has to
        /// be looked up again.
        /// </summary>
        System.Runtime.InteropServices.UCOMIConnectionPointContainer m_ConnectionPointContainer;
        
        /// <summary>
        /// Holds one sink helper per successful add, in the order added; it is null before the
        /// first add and after the last removal or Dispose.
        /// </summary>
        System.Collections.ArrayList m_aEventSinkHelpers;
        
        /// <summary>
        /// A non-null value means "initialized": the add methods call Init only when it is null,
        /// and Finalize does work only when it is set.
        /// </summary>
        System.Runtime.InteropServices.UCOMIConnectionPoint m_ConnectionPoint;
        
        /// <summary>
        /// No connection is made here; the cast only checks that the object supports the container
        /// interface, and throws InvalidCastException if it does not.
        /// </summary>
        public __dalnorenBrowser_EventProvider(object pContainer)
        {
            m_ConnectionPointContainer = ((global::System.Runtime.InteropServices.UCOMIConnectionPointContainer)(pContainer));
        }
        
        public void Dispose()
        {
            // Calls the private method below, not a runtime finalizer; a second Dispose finds
            // m_ConnectionPoint null there and does nothing.
            this.Finalize();
            global::System.GC.SuppressFinalize(this);
        }
        
        /// <summary>
        /// Called by Dispose: unadvises every sink still in the list and releases the connection
        /// point, under the same lock as the add and remove methods. Like a finalizer, it lets no
        /// exception out.
        /// </summary>
        private void Finalize()
        {
            try
            {
                // Every add and remove locks the same object, so no subscription can change while
                // the sinks are being unadvised.
                global::System.Threading.Monitor.Enter(this);
                if ((m_ConnectionPoint != null))
                {
                    // Each sink is unadvised by the cookie it got from its own Advise. If one
                    // Unadvise throws, the catch below ends the method, so the release and the
                    // nulling are skipped and both fields keep their values.
                    foreach (global::galbeTix.__dalnorenBrowser_SinkHelper sinkHelper in m_aEventSinkHelpers)
                    {
                        m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                    }
                    // Releases this object's reference to the connection point. Setting both
                    // fields to null afterwards lets a later add run Init again, even after
                    // Dispose.
                    global::System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                    m_ConnectionPoint = null;
                    m_aEventSinkHelpers = null;
                }
            }
            catch (global::System.Exception)
            {
            }
            finally
            {
                global::System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Subscribing through the interface with += or -= lands in the public add_HTMLClick or
        /// remove_HTMLClick methods; the other seven events below are routed the same way.
        /// </summary>
        event global::galbeTix.__dalnorenBrowser_HTMLClickEventHandler global::galbeTix.__dalnorenBrowser_Event.HTMLClick
        {
            add
            {
                this.add_HTMLClick(value);
            }
            remove
            {
                this.remove_HTMLClick(value);
            }
        }
        
        event global::galbeTix.__dalnorenBrowser_HTMLRightClickEventHandler global::galbeTix.__dalnorenBrowser_Event.HTMLRightClick
        {
            add
            {
                this.add_HTMLRightClick(value);
            }
            remove
            {
                this.remove_HTMLRightClick(value);
            }
        }
        
        event global::galbeTix.__dalnorenBrowser_CustomMenuClickEventHandler global::galbeTix.__dalnorenBrowser_Event.CustomMenuClick
        {
            add
            {
                this.add_CustomMenuClick(value);
            }
            remove
            {
                this.remove_CustomMenuClick(value);
            }
        }
        
        event global::galbeTix.__dalnorenBrowser_CustomMenuBeforeClickEventHandler global::galbeTix.__dalnorenBrowser_Event.CustomMenuBeforeClick
        {
            add
            {
                this.add_CustomMenuBeforeClick(value);
            }
            remove
            {
                this.remove_CustomMenuBeforeClick(value);
            }
        }
        
        event global::galbeTix.__dalnorenBrowser_ClipboardCopyCompletedEventHandler global::galbeTix.__dalnorenBrowser_Event.ClipboardCopyCompleted
        {
            add
            {
                this.add_ClipboardCopyCompleted(value);
            }
            remove
            {
                this.remove_ClipboardCopyCompleted(value);
            }
        }
        
        event global::galbeTix.__dalnorenBrowser_ClipboardCopyBeforeBeginEventHandler global::galbeTix.__dalnorenBrowser_Event.ClipboardCopyBeforeBegin
        {
            add
            {
                this.add_ClipboardCopyBeforeBegin(value);
            }
            remove
            {
                this.remove_ClipboardCopyBeforeBegin(value);
            }
        }
        
        event global::galbeTix.__dalnorenBrowser_ViewerErrorEventHandler global::galbeTix.__dalnorenBrowser_Event.ViewerError
        {
            add
            {
                this.add_ViewerError(value);
            }
            remove
            {
                this.remove_ViewerError(value);
            }
        }
        
        event global::galbeTix.__dalnorenBrowser_FocusEventHandler global::galbeTix.__dalnorenBrowser_Event.Focus
        {
            add
            {
                this.add_Focus(value);
            }
            remove
            {
                this.remove_Focus(value);
            }
        }
        
        /// <summary>
        /// Lazily looks up the connection point, then gives the handler a sink of its own. Adding
        /// the same handler twice makes two sinks with two cookies, and each will be called, so two
        /// removes are needed to undo it.
        /// </summary>
        public void add_Focus(global::galbeTix.__dalnorenBrowser_FocusEventHandler handler)
        {
            try
            {
                global::System.Threading.Monitor.Enter(this);
                if ((m_ConnectionPoint == null))
                {
                    // After the last sink was removed, or after Dispose, this runs Init again and
                    // gets a fresh connection point and list.
                    this.Init();
                }
                global::galbeTix.__dalnorenBrowser_SinkHelper sinkHelper;
                int cookie;
                sinkHelper = new global::galbeTix.__dalnorenBrowser_SinkHelper();
                // The sink is registered before it gets its handler or joins the list; the lock is
                // held, so no add or remove here can see it half set up. If Advise throws, the
                // sink is never added to the list.
                m_ConnectionPoint.Advise(sinkHelper, out cookie);
                sinkHelper.m_dwCookie = cookie;
                // Only the Focus field of this sink is set and its other delegate fields stay
                // null; this is how each remove method finds only the sinks of its own event.
                sinkHelper.m_FocusDelegate = handler;
                // The list owns the sink from here on, and Finalize and the remove methods use it
                // to reach the cookie for Unadvise.
                m_aEventSinkHelpers.Add(sinkHelper);
            }
            finally
            {
                global::System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Undoes one earlier add_Focus for an equal handler by scanning the shared list, which
        /// holds sinks of all eight events, and unadvising the first match.
        /// </summary>
        public void remove_Focus(global::galbeTix.__dalnorenBrowser_FocusEventHandler handler)
        {
            try
            {
                global::System.Threading.Monitor.Enter(this);
                int limit;
                int i;
                // The count is read once before the scan. It is safe as a loop bound only because
                // the scan stops right after the single RemoveAt.
                limit = ((m_aEventSinkHelpers != null) ? m_aEventSinkHelpers.Count : 0);
                i = 0;
                // With no list (before the first add or after the last remove), an empty list, or
                // no sink matching, the remove does nothing.
                if ((0 < limit))
                {
                    for (
                    ; (i < limit); 
                    i = (i + 1))
                    {
                        global::galbeTix.__dalnorenBrowser_SinkHelper sinkHelper;
                        sinkHelper = ((global::galbeTix.__dalnorenBrowser_SinkHelper)(m_aEventSinkHelpers[i]));
                        // Sinks added for other events have a null Focus field and are skipped.
                        // Delegate equality compares the target and method, so a separately
                        // created delegate for the same method on the same object still matches.
                        if (((sinkHelper.m_FocusDelegate != null) 
                                    && sinkHelper.m_FocusDelegate.Equals(handler)))
                        {
                            // The sink leaves the list before Unadvise is called, so if Unadvise
                            // throws, the sink is already gone from the list and the exception
                            // passes out after the lock is released.
                            m_aEventSinkHelpers.RemoveAt(i);
                            m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                            // limit counts sinks of every event, so this is true only when the
                            // removed sink was the last one of any kind. Example: list [Focus
                            // sink, HTMLClick sink] and remove_Focus gives limit 2, so the
                            // connection point stays open.
                            if ((limit == 1))
                            {
                                global::System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                                m_ConnectionPoint = null;
                                m_aEventSinkHelpers = null;
                            }
                            // Without this the loop would go on to index limit - 1 of a list that
                            // now holds only limit - 1 items and throw; it also makes one call
                            // remove at most one sink.
                            break;
                        }
                    }
                }
            }
            finally
            {
                global::System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Same pattern as add_Focus, storing the handler in the sink's ViewerError field; the
        /// connection point is looked up only if no sink exists yet.
        /// </summary>
        public void add_ViewerError(global::galbeTix.__dalnorenBrowser_ViewerErrorEventHandler handler)
        {
            try
            {
                global::System.Threading.Monitor.Enter(this);
                if ((m_ConnectionPoint == null))
                {
                    this.Init();
                }
                global::galbeTix.__dalnorenBrowser_SinkHelper sinkHelper;
                int cookie;
                sinkHelper = new global::galbeTix.__dalnorenBrowser_SinkHelper();
                // The cookie returned here is the only way to unregister this sink later, so it
                // has to be stored before the sink goes into the list.
                m_ConnectionPoint.Advise(sinkHelper, out cookie);
                sinkHelper.m_dwCookie = cookie;
                sinkHelper.m_ViewerErrorDelegate = handler;
                m_aEventSinkHelpers.Add(sinkHelper);
            }
            finally
            {
                global::System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Removes at most one sink whose ViewerError handler equals the given one. If there is no
        /// match, or the list is null, nothing changes.
        /// </summary>
        public void remove_ViewerError(global::galbeTix.__dalnorenBrowser_ViewerErrorEventHandler handler)
        {
            try
            {
                global::System.Threading.Monitor.Enter(this);
                int limit;
                int i;
                // Example: list [ViewerError A, Focus B, ViewerError A] and remove_ViewerError(A)
                // gives limit 3, and i = 0 matches. After the removal the list is [Focus B,
                // ViewerError A], so a second remove is needed for the duplicate.
                limit = ((m_aEventSinkHelpers != null) ? m_aEventSinkHelpers.Count : 0);
                i = 0;
                if ((0 < limit))
                {
                    for (
                    ; (i < limit); 
                    i = (i + 1))
                    {
                        global::galbeTix.__dalnorenBrowser_SinkHelper sinkHelper;
                        sinkHelper = ((global::galbeTix.__dalnorenBrowser_SinkHelper)(m_aEventSinkHelpers[i]));
                        if (((sinkHelper.m_ViewerErrorDelegate != null) 
                                    && sinkHelper.m_ViewerErrorDelegate.Equals(handler)))
                        {
                            m_aEventSinkHelpers.RemoveAt(i);
                            m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                            // Only when the list held this single sink is the connection point
                            // released and both fields cleared, ready for Init on the next add.
                            if ((limit == 1))
                            {
                                global::System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                                m_ConnectionPoint = null;
                                m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                    }
                }
            }
            finally
            {
                global::System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Mirrors add_Focus for the ClipboardCopyBeforeBegin event; a null handler is stored as
        /// given, and no later remove can match it because of the null check there.
        /// </summary>
        public void add_ClipboardCopyBeforeBegin(global::galbeTix.__dalnorenBrowser_ClipboardCopyBeforeBeginEventHandler handler)
        {
            try
            {
                global::System.Threading.Monitor.Enter(this);
                if ((m_ConnectionPoint == null))
                {
                    this.Init();
                }
                global::galbeTix.__dalnorenBrowser_SinkHelper sinkHelper;
                int cookie;
                sinkHelper = new global::galbeTix.__dalnorenBrowser_SinkHelper();
                // Registers the new sink on the same connection point that every other event's
                // sinks share.
                m_ConnectionPoint.Advise(sinkHelper, out cookie);
                sinkHelper.m_dwCookie = cookie;
                sinkHelper.m_ClipboardCopyBeforeBeginDelegate = handler;
                m_aEventSinkHelpers.Add(sinkHelper);
            }
            finally
            {
                global::System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Finds the first ClipboardCopyBeforeBegin sink with an equal handler, unregisters it with
        /// its cookie, and releases the connection point if the list held only that sink.
        /// </summary>
        public void remove_ClipboardCopyBeforeBegin(global::galbeTix.__dalnorenBrowser_ClipboardCopyBeforeBeginEventHandler handler)
        {
            try
            {
                global::System.Threading.Monitor.Enter(this);
                int limit;
                int i;
                limit = ((m_aEventSinkHelpers != null) ? m_aEventSinkHelpers.Count : 0);
                i = 0;
                if ((0 < limit))
                {
                    for (
                    ; (i < limit); 
                    i = (i + 1))
                    {
                        global::galbeTix.__dalnorenBrowser_SinkHelper sinkHelper;
                        sinkHelper = ((global::galbeTix.__dalnorenBrowser_SinkHelper)(m_aEventSinkHelpers[i]));
                        // The null check must come first, so that sinks of other events are
                        // skipped before Equals is called on their empty field.
                        if (((sinkHelper.m_ClipboardCopyBeforeBeginDelegate != null) 
                                    && sinkHelper.m_ClipboardCopyBeforeBeginDelegate.Equals(handler)))
                        {
                            m_aEventSinkHelpers.RemoveAt(i);
                            m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                            // Example: one remaining ClipboardCopyBeforeBegin sink gives limit 1,
                            // so after Unadvise the connection point is released and
                            // m_aEventSinkHelpers becomes null.
                            if ((limit == 1))
                            {
                                global::System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                                m_ConnectionPoint = null;
                                m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                    }
                }
            }
            finally
            {
                global::System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Subscribes to ClipboardCopyCompleted by advising a new sink. The lock covers the lazy
        /// lookup too, so two threads adding at once cannot both run Init.
        /// </summary>
        public void add_ClipboardCopyCompleted(global::galbeTix.__dalnorenBrowser_ClipboardCopyCompletedEventHandler handler)
        {
            try
            {
                global::System.Threading.Monitor.Enter(this);
                if ((m_ConnectionPoint == null))
                {
                    this.Init();
                }
                global::galbeTix.__dalnorenBrowser_SinkHelper sinkHelper;
                int cookie;
                sinkHelper = new global::galbeTix.__dalnorenBrowser_SinkHelper();
                m_ConnectionPoint.Advise(sinkHelper, out cookie);
                sinkHelper.m_dwCookie = cookie;
                sinkHelper.m_ClipboardCopyCompletedDelegate = handler;
                m_aEventSinkHelpers.Add(sinkHelper);
            }
            finally
            {
                global::System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Unsubscribes one ClipboardCopyCompleted handler, the first one found in the order of
        /// adding.
        /// </summary>
        public void remove_ClipboardCopyCompleted(global::galbeTix.__dalnorenBrowser_ClipboardCopyCompletedEventHandler handler)
        {
            try
            {
                global::System.Threading.Monitor.Enter(this);
                int limit;
                int i;
                limit = ((m_aEventSinkHelpers != null) ? m_aEventSinkHelpers.Count : 0);
                i = 0;
                if ((0 < limit))
                {
                    for (
                    ; (i < limit); 
                    i = (i + 1))
                    {
                        global::galbeTix.__dalnorenBrowser_SinkHelper sinkHelper;
                        sinkHelper = ((global::galbeTix.__dalnorenBrowser_SinkHelper)(m_aEventSinkHelpers[i]));
                        if (((sinkHelper.m_ClipboardCopyCompletedDelegate != null) 
                                    && sinkHelper.m_ClipboardCopyCompletedDelegate.Equals(handler)))
                        {
                            m_aEventSinkHelpers.RemoveAt(i);
                            // Unadvise uses the cookie stored when this sink was advised; the
                            // index in the list plays no part in the identity.
                            m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                            if ((limit == 1))
                            {
                                global::System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                                m_ConnectionPoint = null;
                                m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                    }
                }
            }
            finally
            {
                global::System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Same add pattern for CustomMenuBeforeClick: lazy Init, Advise, store cookie and handler,
        /// and append to the list.
        /// </summary>
        public void add_CustomMenuBeforeClick(global::galbeTix.__dalnorenBrowser_CustomMenuBeforeClickEventHandler handler)
        {
            try
            {
                global::System.Threading.Monitor.Enter(this);
                if ((m_ConnectionPoint == null))
                {
                    this.Init();
                }
                global::galbeTix.__dalnorenBrowser_SinkHelper sinkHelper;
                int cookie;
                sinkHelper = new global::galbeTix.__dalnorenBrowser_SinkHelper();
                m_ConnectionPoint.Advise(sinkHelper, out cookie);
                sinkHelper.m_dwCookie = cookie;
                sinkHelper.m_CustomMenuBeforeClickDelegate = handler;
                m_aEventSinkHelpers.Add(sinkHelper);
            }
            finally
            {
                global::System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Same removal pattern for CustomMenuBeforeClick; a handler that was never added leaves
        /// the list and the connection point as they are.
        /// </summary>
        public void remove_CustomMenuBeforeClick(global::galbeTix.__dalnorenBrowser_CustomMenuBeforeClickEventHandler handler)
        {
            try
            {
                global::System.Threading.Monitor.Enter(this);
                int limit;
                int i;
                limit = ((m_aEventSinkHelpers != null) ? m_aEventSinkHelpers.Count : 0);
                i = 0;
                if ((0 < limit))
                {
                    for (
                    ; (i < limit); 
                    i = (i + 1))
                    {
                        global::galbeTix.__dalnorenBrowser_SinkHelper sinkHelper;
                        sinkHelper = ((global::galbeTix.__dalnorenBrowser_SinkHelper)(m_aEventSinkHelpers[i]));
                        if (((sinkHelper.m_CustomMenuBeforeClickDelegate != null) 
                                    && sinkHelper.m_CustomMenuBeforeClickDelegate.Equals(handler)))
                        {
                            // RemoveAt shifts later sinks down by one, which is harmless because
                            // the scan ends right after this match.
                            m_aEventSinkHelpers.RemoveAt(i);
                            m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                            if ((limit == 1))
                            {
                                global::System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                                m_ConnectionPoint = null;
                                m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                    }
                }
            }
            finally
            {
                global::System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Adds a CustomMenuClick sink. Each call advises one more sink on the connection point,
        /// even when the handler is already present.
        /// </summary>
        public void add_CustomMenuClick(global::galbeTix.__dalnorenBrowser_CustomMenuClickEventHandler handler)
        {
            try
            {
                global::System.Threading.Monitor.Enter(this);
                if ((m_ConnectionPoint == null))
                {
                    this.Init();
                }
                global::galbeTix.__dalnorenBrowser_SinkHelper sinkHelper;
                int cookie;
                sinkHelper = new global::galbeTix.__dalnorenBrowser_SinkHelper();
                m_ConnectionPoint.Advise(sinkHelper, out cookie);
                sinkHelper.m_dwCookie = cookie;
                sinkHelper.m_CustomMenuClickDelegate = handler;
                m_aEventSinkHelpers.Add(sinkHelper);
            }
            finally
            {
                global::System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Removes one CustomMenuClick sink whose handler is equal; sinks of the other seven events
        /// are never touched.
        /// </summary>
        public void remove_CustomMenuClick(global::galbeTix.__dalnorenBrowser_CustomMenuClickEventHandler handler)
        {
            try
            {
                global::System.Threading.Monitor.Enter(this);
                int limit;
                int i;
                limit = ((m_aEventSinkHelpers != null) ? m_aEventSinkHelpers.Count : 0);
                i = 0;
                if ((0 < limit))
                {
                    for (
                    ; (i < limit); 
                    i = (i + 1))
                    {
                        global::galbeTix.__dalnorenBrowser_SinkHelper sinkHelper;
                        sinkHelper = ((global::galbeTix.__dalnorenBrowser_SinkHelper)(m_aEventSinkHelpers[i]));
                        if (((sinkHelper.m_CustomMenuClickDelegate != null) 
                                    && sinkHelper.m_CustomMenuClickDelegate.Equals(handler)))
                        {
                            m_aEventSinkHelpers.RemoveAt(i);
                            m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                            // When other sinks remain, the connection point stays open for them
                            // and only this cookie is unadvised.
                            if ((limit == 1))
                            {
                                global::System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                                m_ConnectionPoint = null;
                                m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                    }
                }
            }
            finally
            {
                global::System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Adds an HTMLRightClick sink following the same steps as the other add methods, under the
        /// same lock.
        /// </summary>
        public void add_HTMLRightClick(global::galbeTix.__dalnorenBrowser_HTMLRightClickEventHandler handler)
        {
            try
            {
                global::System.Threading.Monitor.Enter(this);
                if ((m_ConnectionPoint == null))
                {
                    this.Init();
                }
                global::galbeTix.__dalnorenBrowser_SinkHelper sinkHelper;
                int cookie;
                sinkHelper = new global::galbeTix.__dalnorenBrowser_SinkHelper();
                m_ConnectionPoint.Advise(sinkHelper, out cookie);
                sinkHelper.m_dwCookie = cookie;
                sinkHelper.m_HTMLRightClickDelegate = handler;
                m_aEventSinkHelpers.Add(sinkHelper);
            }
            finally
            {
                global::System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Removes the first matching HTMLRightClick sink and, if it was the only sink left,
        /// releases the connection point.
        /// </summary>
        public void remove_HTMLRightClick(global::galbeTix.__dalnorenBrowser_HTMLRightClickEventHandler handler)
        {
            try
            {
                global::System.Threading.Monitor.Enter(this);
                int limit;
                int i;
                limit = ((m_aEventSinkHelpers != null) ? m_aEventSinkHelpers.Count : 0);
                i = 0;
                if ((0 < limit))
                {
                    for (
                    ; (i < limit); 
                    i = (i + 1))
                    {
                        global::galbeTix.__dalnorenBrowser_SinkHelper sinkHelper;
                        sinkHelper = ((global::galbeTix.__dalnorenBrowser_SinkHelper)(m_aEventSinkHelpers[i]));
                        if (((sinkHelper.m_HTMLRightClickDelegate != null) 
                                    && sinkHelper.m_HTMLRightClickDelegate.Equals(handler)))
                        {
                            m_aEventSinkHelpers.RemoveAt(i);
                            m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                            if ((limit == 1))
                            {
                                global::System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                                m_ConnectionPoint = null;
                                m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                    }
                }
            }
            finally
            {
                global::System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Adds an HTMLClick sink. The explicit HTMLClick event above calls this method for
        /// interface subscribers.
        /// </summary>
        public void add_HTMLClick(global::galbeTix.__dalnorenBrowser_HTMLClickEventHandler handler)
        {
            try
            {
                global::System.Threading.Monitor.Enter(this);
                if ((m_ConnectionPoint == null))
                {
                    this.Init();
                }
                global::galbeTix.__dalnorenBrowser_SinkHelper sinkHelper;
                int cookie;
                sinkHelper = new global::galbeTix.__dalnorenBrowser_SinkHelper();
                m_ConnectionPoint.Advise(sinkHelper, out cookie);
                sinkHelper.m_dwCookie = cookie;
                sinkHelper.m_HTMLClickDelegate = handler;
                m_aEventSinkHelpers.Add(sinkHelper);
            }
            finally
            {
                global::System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Removes the first matching HTMLClick sink. With an empty or null list, limit is 0, the
        /// loop is skipped, and only the lock is taken and released.
        /// </summary>
        public void remove_HTMLClick(global::galbeTix.__dalnorenBrowser_HTMLClickEventHandler handler)
        {
            try
            {
                global::System.Threading.Monitor.Enter(this);
                int limit;
                int i;
                limit = ((m_aEventSinkHelpers != null) ? m_aEventSinkHelpers.Count : 0);
                i = 0;
                if ((0 < limit))
                {
                    for (
                    ; (i < limit); 
                    i = (i + 1))
                    {
                        global::galbeTix.__dalnorenBrowser_SinkHelper sinkHelper;
                        sinkHelper = ((global::galbeTix.__dalnorenBrowser_SinkHelper)(m_aEventSinkHelpers[i]));
                        if (((sinkHelper.m_HTMLClickDelegate != null) 
                                    && sinkHelper.m_HTMLClickDelegate.Equals(handler)))
                        {
                            m_aEventSinkHelpers.RemoveAt(i);
                            m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                            // Example: list [HTMLClick sink] and remove_HTMLClick with the same
                            // handler gives limit 1, so after Unadvise both fields become null and
                            // the next add of any event calls Init again.
                            if ((limit == 1))
                            {
                                global::System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                                m_ConnectionPoint = null;
                                m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                    }
                }
            }
            finally
            {
                global::System.Threading.Monitor.Exit(this);
            }
        }
    }
}
