namespace RaldeRex {
    /// <summary>
    ///Precompiled event provider for _IPrinterEvents
    ///</summary>
    internal sealed partial class _IPrinterEvents_EventProvider : _IPrinterEvents_Event, System.IDisposable
    {
        /// <summary>
        /// m_ConnectionPoint and m_aEventSinkHelpers are set together in Init and cleared together
        /// when the last sink is removed, so both are null or both are non-null.
        /// </summary>
        private System.Runtime.InteropServices.ComTypes.IConnectionPointContainer m_ConnectionPointContainer;
        private System.Collections.ArrayList m_aEventSinkHelpers;
        private System.Runtime.InteropServices.ComTypes.IConnectionPoint m_ConnectionPoint;

        /// <summary>
        ///Initialize the event provider.
        ///</summary>
        private void Init()
        {
            // The GUID passed to FindConnectionPoint selects which event interface this provider
            // connects to on the container.
            System.Guid uuid = typeof(_IPrinterEvents).GUID;
            // FindConnectionPoint is called only with a container set by the constructor. Failures
            // surface as exceptions from the interop call.
            m_ConnectionPointContainer.FindConnectionPoint(ref uuid, out m_ConnectionPoint);
            m_aEventSinkHelpers = new System.Collections.ArrayList();
        }

        /// <summary>
        ///Add a event handler to the OnStartDoc event.  When the event fires, all added event handlers will be called.
        ///</summary>
        ///<param name="newHandler">_IPrinterEvents_OnStartDocEventHandler to add.  This delegate has the same signature as the OnStartDoc event.</param>
        public void add_OnStartDoc(_IPrinterEvents_OnStartDocEventHandler newHandler)
        {
            // Locking on this instance serialises all add and remove calls, so Init, Advise and
            // list changes never interleave between threads.
            lock (this)
            {
                // The connection point is looked up lazily on the first add, and again after the
                // last handler has been removed.
                if (m_ConnectionPoint == null) 
                { 
                    Init(); 
                } 
                _IPrinterEvents_SinkHelper helper = new _IPrinterEvents_SinkHelper();
                // Every handler gets its own sink and its own Advise, even for the same event. The
                // cookie is kept on the sink so Unadvise disconnects exactly this one.
                m_ConnectionPoint.Advise(helper, out helper.m_dwCookie);
                helper.m_OnStartDocDelegate = newHandler;
                m_aEventSinkHelpers.Add(helper);
            }
        }

        /// <summary>
        ///Remove a event handler from the OnStartDoc event.
        ///</summary>
        ///<param name="oldHandler">_IPrinterEvents_OnStartDocEventHandler to remove.</param>
        public void remove_OnStartDoc(_IPrinterEvents_OnStartDocEventHandler oldHandler)
        {
            lock (this)
            {
                // Null means no handler was ever added or the last one has been removed, and
                // removing is then a no-op.
                if (m_aEventSinkHelpers == null)
                { 
                    return; 
                }
                int nItems = m_aEventSinkHelpers.Count;
                for (int nIndex = 0; nIndex < nItems; nIndex++)
                {
                    _IPrinterEvents_SinkHelper helper = (_IPrinterEvents_SinkHelper)m_aEventSinkHelpers[nIndex];
                    // A sink carries a delegate for only one event kind, so sinks added through
                    // the other add methods have this field null and are skipped.
                    if (helper.m_OnStartDocDelegate == null) continue;
                    // Delegate Equals compares target and method, so a separately created delegate
                    // over the same method and instance matches the one that was added.
                    if (helper.m_OnStartDocDelegate.Equals(oldHandler))
                    {
                        // The sink leaves the list before Unadvise, so if Unadvise throws, the
                        // list no longer tracks it.
                        m_aEventSinkHelpers.RemoveAt(nIndex);
                        m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                        // nItems was read before RemoveAt, so 1 means the list is now empty. The
                        // connection point is then released and both fields are nulled, so the
                        // next add runs Init again and later removes return at the null check.
                        if (nItems == 1)
                        {
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                        }
                        // Only the first matching sink is removed per call, so a handler added
                        // twice needs two removes. Leaving here is also needed because the list
                        // has shrunk and nItems is stale; going on could index past the end.
                        break;
                    }
                }
            }
        }

        /// <summary>
        ///Add a event handler to the OnStartPage event.  When the event fires, all added event handlers will be called.
        ///</summary>
        ///<param name="newHandler">_IPrinterEvents_OnStartPageEventHandler to add.  This delegate has the same signature as the OnStartPage event.</param>
        public void add_OnStartPage(_IPrinterEvents_OnStartPageEventHandler newHandler)
        {
            // Same steps as add_OnStartDoc; only the delegate field set on the sink differs.
            lock (this)
            {
                if (m_ConnectionPoint == null) 
                { 
                    Init(); 
                } 
                _IPrinterEvents_SinkHelper helper = new _IPrinterEvents_SinkHelper();
                m_ConnectionPoint.Advise(helper, out helper.m_dwCookie);
                helper.m_OnStartPageDelegate = newHandler;
                m_aEventSinkHelpers.Add(helper);
            }
        }

        /// <summary>
        ///Remove a event handler from the OnStartPage event.
        ///</summary>
        ///<param name="oldHandler">_IPrinterEvents_OnStartPageEventHandler to remove.</param>
        public void remove_OnStartPage(_IPrinterEvents_OnStartPageEventHandler oldHandler)
        {
            // Same rules as remove_OnStartDoc, matching on the OnStartPage delegate field.
            lock (this)
            {
                if (m_aEventSinkHelpers == null)
                { 
                    return; 
                }
                int nItems = m_aEventSinkHelpers.Count;
                for (int nIndex = 0; nIndex < nItems; nIndex++)
                {
                    _IPrinterEvents_SinkHelper helper = (_IPrinterEvents_SinkHelper)m_aEventSinkHelpers[nIndex];
                    if (helper.m_OnStartPageDelegate == null) continue;
                    if (helper.m_OnStartPageDelegate.Equals(oldHandler))
                    {
                        m_aEventSinkHelpers.RemoveAt(nIndex);
                        m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                        if (nItems == 1)
                        {
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            }
        }

        /// <summary>
        ///Add a event handler to the OnEndPage event.  When the event fires, all added event handlers will be called.
        ///</summary>
        ///<param name="newHandler">_IPrinterEvents_OnEndPageEventHandler to add.  This delegate has the same signature as the OnEndPage event.</param>
        public void add_OnEndPage(_IPrinterEvents_OnEndPageEventHandler newHandler)
        {
            // Same steps as add_OnStartDoc, setting the OnEndPage delegate.
            lock (this)
            {
                if (m_ConnectionPoint == null) 
                { 
                    Init(); 
                } 
                _IPrinterEvents_SinkHelper helper = new _IPrinterEvents_SinkHelper();
                m_ConnectionPoint.Advise(helper, out helper.m_dwCookie);
                helper.m_OnEndPageDelegate = newHandler;
                m_aEventSinkHelpers.Add(helper);
            }
        }

        /// <summary>
        ///Remove a event handler from the OnEndPage event.
        ///</summary>
        ///<param name="oldHandler">_IPrinterEvents_OnEndPageEventHandler to remove.</param>
        public void remove_OnEndPage(_IPrinterEvents_OnEndPageEventHandler oldHandler)
        {
            // Same rules as remove_OnStartDoc, matching on the OnEndPage delegate field.
            lock (this)
            {
                if (m_aEventSinkHelpers == null)
                { 
                    return; 
                }
                int nItems = m_aEventSinkHelpers.Count;
                for (int nIndex = 0; nIndex < nItems; nIndex++)
                {
                    _IPrinterEvents_SinkHelper helper = (_IPrinterEvents_SinkHelper)m_aEventSinkHelpers[nIndex];
                    if (helper.m_OnEndPageDelegate == null) continue;
                    if (helper.m_OnEndPageDelegate.Equals(oldHandler))
                    {
                        m_aEventSinkHelpers.RemoveAt(nIndex);
                        m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                        if (nItems == 1)
                        {
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            }
        }

        /// <summary>
        ///Add a event handler to the OnEndDoc event.  When the event fires, all added event handlers will be called.
        ///</summary>
        ///<param name="newHandler">_IPrinterEvents_OnEndDocEventHandler to add.  This delegate has the same signature as the OnEndDoc event.</param>
        public void add_OnEndDoc(_IPrinterEvents_OnEndDocEventHandler newHandler)
        {
            // Same steps as add_OnStartDoc, setting the OnEndDoc delegate.
            lock (this)
            {
                if (m_ConnectionPoint == null) 
                { 
                    Init(); 
                } 
                _IPrinterEvents_SinkHelper helper = new _IPrinterEvents_SinkHelper();
                m_ConnectionPoint.Advise(helper, out helper.m_dwCookie);
                helper.m_OnEndDocDelegate = newHandler;
                m_aEventSinkHelpers.Add(helper);
            }
        }

        /// <summary>
        ///Remove a event handler from the OnEndDoc event.
        ///</summary>
        ///<param name="oldHandler">_IPrinterEvents_OnEndDocEventHandler to remove.</param>
        public void remove_OnEndDoc(_IPrinterEvents_OnEndDocEventHandler oldHandler)
        {
            // Same rules as remove_OnStartDoc, matching on the OnEndDoc delegate field.
            lock (this)
            {
                if (m_aEventSinkHelpers == null)
                { 
                    return; 
                }
                int nItems = m_aEventSinkHelpers.Count;
                for (int nIndex = 0; nIndex < nItems; nIndex++)
                {
                    _IPrinterEvents_SinkHelper helper = (_IPrinterEvents_SinkHelper)m_aEventSinkHelpers[nIndex];
                    if (helper.m_OnEndDocDelegate == null) continue;
                    if (helper.m_OnEndDocDelegate.Equals(oldHandler))
                    {
                        m_aEventSinkHelpers.RemoveAt(nIndex);
                        m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                        if (nItems == 1)
                        {
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            }
        }

        /// <summary>
        ///Add a event handler to the OnError event.  When the event fires, all added event handlers will be called.
        ///</summary>
        ///<param name="newHandler">_IPrinterEvents_OnErrorEventHandler to add.  This delegate has the same signature as the OnError event.</param>
        public void add_OnError(_IPrinterEvents_OnErrorEventHandler newHandler)
        {
            // Same steps as add_OnStartDoc, setting the OnError delegate.
            lock (this)
            {
                if (m_ConnectionPoint == null) 
                { 
                    Init(); 
                } 
                _IPrinterEvents_SinkHelper helper = new _IPrinterEvents_SinkHelper();
                m_ConnectionPoint.Advise(helper, out helper.m_dwCookie);
                helper.m_OnErrorDelegate = newHandler;
                m_aEventSinkHelpers.Add(helper);
            }
        }

        /// <summary>
        ///Remove a event handler from the OnError event.
        ///</summary>
        ///<param name="oldHandler">_IPrinterEvents_OnErrorEventHandler to remove.</param>
        public void remove_OnError(_IPrinterEvents_OnErrorEventHandler oldHandler)
        {
            // Same rules as remove_OnStartDoc, matching on the OnError delegate field.
            lock (this)
            {
                if (m_aEventSinkHelpers == null)
                { 
                    return; 
                }
                int nItems = m_aEventSinkHelpers.Count;
                for (int nIndex = 0; nIndex < nItems; nIndex++)
                {
                    _IPrinterEvents_SinkHelper helper = (_IPrinterEvents_SinkHelper)m_aEventSinkHelpers[nIndex];
                    if (helper.m_OnErrorDelegate == null) continue;
                    if (helper.m_OnErrorDelegate.Equals(oldHandler))
                    {
                        m_aEventSinkHelpers.RemoveAt(nIndex);
                        m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                        if (nItems == 1)
                        {
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            }
        }
        
        /// <summary>
        ///Constructor sets the container
        ///<param name="pObject">Connection point container.</param>
        ///</summary>
        public _IPrinterEvents_EventProvider(object pObject)
        {
            // Only the container is stored here. The cast throws if pObject does not expose
            // IConnectionPointContainer, and no connection is made until the first handler is
            // added.
            m_ConnectionPointContainer = (System.Runtime.InteropServices.ComTypes.IConnectionPointContainer)pObject;
        }
        
        event _IPrinterEvents_OnStartDocEventHandler _IPrinterEvents_Event.OnStartDoc
        {
            add { add_OnStartDoc(value); }
            remove { remove_OnStartDoc(value); }
        }

        event _IPrinterEvents_OnStartPageEventHandler _IPrinterEvents_Event.OnStartPage
        {
            add { add_OnStartPage(value); }
            remove { remove_OnStartPage(value); }
        }

        event _IPrinterEvents_OnEndPageEventHandler _IPrinterEvents_Event.OnEndPage
        {
            add { add_OnEndPage(value); }
            remove { remove_OnEndPage(value); }
        }

        event _IPrinterEvents_OnEndDocEventHandler _IPrinterEvents_Event.OnEndDoc
        {
            add { add_OnEndDoc(value); }
            remove { remove_OnEndDoc(value); }
        }

        event _IPrinterEvents_OnErrorEventHandler _IPrinterEvents_Event.OnError
        {
            add { add_OnError(value); }
            remove { remove_OnError(value); }
        }

        /// <summary>
        ///Unadvise every sink still connected and release the connection point.
        ///</summary>
        public void Finalize()
        {
            lock (this)
            {
                if (m_ConnectionPoint != null)
                {
                    foreach (_IPrinterEvents_SinkHelper helper in m_aEventSinkHelpers)
                    {
                        m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                    }
                    System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                    m_ConnectionPoint = null;
                    m_aEventSinkHelpers = null;
                }
            }
        }

        /// <summary>
        /// Finalization is suppressed after the explicit call so the same cleanup does not run a
        /// second time when the object is collected.
        /// </summary>
        public void Dispose() { Finalize(); System.GC.SuppressFinalize(this); }
    }
}
