/*
 * Lets managed handlers subscribe to the COM event interface _DORADCEvents through the connection
 * point of a COM object. The constructor keeps the object's connection point container, and the
 * first add call looks up the connection point for that interface. Each add builds its own sink
 * helper holding one delegate, advises it, and keeps the helper with its cookie in a shared list.
 * Each remove finds the first helper holding an equal delegate and unadvises it. When the last
 * helper goes, the provider releases the connection point and clears the list, so a later add
 * looks the point up again. All add and remove calls lock on the provider instance.
 */
namespace SolmeRo
{
    internal sealed partial class _DORADCEvents_EventProvider : _DORADCEvents_Event, System.IDisposable
    {
        /// <summary>
        /// Set once by the constructor and never cleared, so Init can look the connection point up
        /// again after a full release.
        /// </summary>
        private System.Runtime.InteropServices.ComTypes.IConnectionPointContainer
            m_ConnectionPointContainer;

        /// <summary>
        /// One sink helper per subscribed handler, in subscription order; null before the first add
        /// and again after the last remaining handler is removed.
        /// </summary>
        private System.Collections.ArrayList m_aEventSinkHelpers;

        /// <summary>
        /// Null until the first add and after the last handler is removed; add methods test this
        /// field to decide whether Init must run.
        /// </summary>
        private System.Runtime.InteropServices.ComTypes.IConnectionPoint
            m_ConnectionPoint;

        /// <summary>
        /// Requires the container set by the constructor, and is reached only from the add methods
        /// under the instance lock.
        /// </summary>
        private void Init()
        {
            System.Runtime.InteropServices.ComTypes.IConnectionPoint l_ConnectionPoint =
                null;
            // The GUID of the event interface type serves as the IID that picks which of the
            // object's connection points is wanted.
            System.Guid eventsIid = typeof(_DORADCEvents).GUID;
            m_ConnectionPointContainer.FindConnectionPoint(ref eventsIid,
                out l_ConnectionPoint);
            m_ConnectionPoint = l_ConnectionPoint;
            // Starting a fresh list here matters because the remove methods set the list to null
            // after the last handler goes, and the add methods add to it right after Init.
            m_aEventSinkHelpers = new System.Collections.ArrayList();
        }

        /// <summary>
        /// Every call gives the handler its own sink helper and advise cookie, so adding the same
        /// delegate twice gives two helpers, and it must be removed twice.
        /// </summary>
        public void add_MouseDown(_DORADCEvents_MouseDownEventHandler handler)
        {
            // Entering the lock on the instance makes concurrent adds and removes on this provider
            // run one after another, which keeps the list, the cookies and the lazy Init in step.
            System.Threading.Monitor.Enter(this);
            try
            {
                // A null connection point means either no handler has been added yet or every
                // handler was removed, and in both cases the list is also null and needs Init.
                if (m_ConnectionPoint == null)
                    Init();
                _DORADCEvents_SinkHelper sinkHelper = new _DORADCEvents_SinkHelper();
                int pdwCookie = 0;
                // The object calls back into the sink helper from here on, and the cookie returned
                // is the only key Unadvise accepts later.
                m_ConnectionPoint.Advise(sinkHelper, out pdwCookie);
                sinkHelper.m_dwCookie = pdwCookie;
                // Only this one delegate field is set on the helper, so the other event delegates
                // on it stay null; the remove methods rely on that in their null checks.
                sinkHelper.m_MouseDownDelegate = handler;
                m_aEventSinkHelpers.Add(sinkHelper);
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Removing a handler that was never added, or calling this when no handler is subscribed,
        /// finds no match and leaves everything unchanged.
        /// </summary>
        public void remove_MouseDown(_DORADCEvents_MouseDownEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                // The list is null before any add and after the last handler was removed, and then
                // there is nothing to unsubscribe.
                if (m_aEventSinkHelpers != null)
                {
                    // The count is read before anything is removed, so it still counts the helper
                    // about to go; every path that removes also breaks, so the shrinking list is
                    // never indexed past its end.
                    int loopTo = m_aEventSinkHelpers.Count;
                    for (int i = 0; i < loopTo; i++)
                    {
                        _DORADCEvents_SinkHelper sinkHelper = (_DORADCEvents_SinkHelper)
                            m_aEventSinkHelpers[i];
                        // Helpers made for other events hold null here, hence the check before
                        // Equals; delegate equality compares target and method, so an equal but
                        // separately created delegate also matches.
                        if (sinkHelper.m_MouseDownDelegate is object && sinkHelper.m_MouseDownDelegate.Equals(handler))
                        {
                            // Only the first match goes, which undoes exactly one earlier add of
                            // the same handler.
                            m_aEventSinkHelpers.RemoveAt(i);
                            m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                            // With two helpers, say cookies c1 and c2, removing c1 gives loopTo 2
                            // and stops here, leaving one helper. A later removal of c2 gives
                            // loopTo 1 and falls through to the release below.
                            if (loopTo > 1)
                            {
                                break;
                            }

                            // Reached only when the removed helper was the last one, so no cookie
                            // remains advised on this connection point when its reference is
                            // released.
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(
                                m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            // Nulling both fields puts the provider back in its state before the
                            // first add, so the next add runs Init again.
                            m_aEventSinkHelpers = null;
                            break;
                        }
                    }
                }
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Same sequence as add_MouseDown, with the handler stored in the helper's MouseMove field.
        /// </summary>
        public void add_MouseMove(_DORADCEvents_MouseMoveEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if (m_ConnectionPoint == null)
                    Init();
                _DORADCEvents_SinkHelper sinkHelper = new _DORADCEvents_SinkHelper();
                int pdwCookie = 0;
                m_ConnectionPoint.Advise(sinkHelper, out pdwCookie);
                sinkHelper.m_dwCookie = pdwCookie;
                sinkHelper.m_MouseMoveDelegate = handler;
                m_aEventSinkHelpers.Add(sinkHelper);
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Matches only helpers whose MouseMove field is set, so a MouseDown handler is never
        /// removed here even if it is the same delegate.
        /// </summary>
        public void remove_MouseMove(_DORADCEvents_MouseMoveEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if (m_aEventSinkHelpers != null)
                {
                    int loopTo = m_aEventSinkHelpers.Count;
                    for (int i = 0; i < loopTo; i++)
                    {
                        _DORADCEvents_SinkHelper sinkHelper = (_DORADCEvents_SinkHelper)
                            m_aEventSinkHelpers[i];
                        if (sinkHelper.m_MouseMoveDelegate is object && sinkHelper.m_MouseMoveDelegate.Equals(handler))
                        {
                            m_aEventSinkHelpers.RemoveAt(i);
                            m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                            if (loopTo > 1)
                            {
                                break;
                            }

                            System.Runtime.InteropServices.Marshal.ReleaseComObject(
                                m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                            break;
                        }
                    }
                }
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Same sequence as add_MouseDown, with the handler stored in the helper's MouseUp field.
        /// </summary>
        public void add_MouseUp(_DORADCEvents_MouseUpEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if (m_ConnectionPoint == null)
                    Init();
                _DORADCEvents_SinkHelper sinkHelper = new _DORADCEvents_SinkHelper();
                int pdwCookie = 0;
                m_ConnectionPoint.Advise(sinkHelper, out pdwCookie);
                sinkHelper.m_dwCookie = pdwCookie;
                sinkHelper.m_MouseUpDelegate = handler;
                m_aEventSinkHelpers.Add(sinkHelper);
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Same search and last-helper release as remove_MouseDown, applied to the MouseUp field.
        /// </summary>
        public void remove_MouseUp(_DORADCEvents_MouseUpEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if (m_aEventSinkHelpers != null)
                {
                    int loopTo = m_aEventSinkHelpers.Count;
                    for (int i = 0; i < loopTo; i++)
                    {
                        _DORADCEvents_SinkHelper sinkHelper = (_DORADCEvents_SinkHelper)
                            m_aEventSinkHelpers[i];
                        if (sinkHelper.m_MouseUpDelegate is object && sinkHelper.m_MouseUpDelegate.Equals(handler))
                        {
                            m_aEventSinkHelpers.RemoveAt(i);
                            m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                            if (loopTo > 1)
                            {
                                break;
                            }

                            System.Runtime.InteropServices.Marshal.ReleaseComObject(
                                m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                            break;
                        }
                    }
                }
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Same sequence as add_MouseDown, with the handler stored in the helper's Reposition
        /// field.
        /// </summary>
        public void add_Reposition(_DORADCEvents_RepositionEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if (m_ConnectionPoint == null)
                    Init();
                _DORADCEvents_SinkHelper sinkHelper = new _DORADCEvents_SinkHelper();
                int pdwCookie = 0;
                m_ConnectionPoint.Advise(sinkHelper, out pdwCookie);
                sinkHelper.m_dwCookie = pdwCookie;
                sinkHelper.m_RepositionDelegate = handler;
                m_aEventSinkHelpers.Add(sinkHelper);
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Same search and last-helper release as remove_MouseDown, applied to the Reposition
        /// field.
        /// </summary>
        public void remove_Reposition(
            _DORADCEvents_RepositionEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if (m_aEventSinkHelpers != null)
                {
                    int loopTo = m_aEventSinkHelpers.Count;
                    for (int i = 0; i < loopTo; i++)
                    {
                        _DORADCEvents_SinkHelper sinkHelper = (_DORADCEvents_SinkHelper)
                            m_aEventSinkHelpers[i];
                        if (sinkHelper.m_RepositionDelegate is object && sinkHelper.m_RepositionDelegate.Equals(handler))
                        {
                            m_aEventSinkHelpers.RemoveAt(i);
                            m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                            if (loopTo > 1)
                            {
                                break;
                            }

                            System.Runtime.InteropServices.Marshal.ReleaseComObject(
                                m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                            break;
                        }
                    }
                }
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Same sequence as add_MouseDown, with the handler stored in the helper's Error field.
        /// </summary>
        public void add_Error(_DORADCEvents_ErrorEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if (m_ConnectionPoint == null)
                    Init();
                _DORADCEvents_SinkHelper sinkHelper = new _DORADCEvents_SinkHelper();
                int pdwCookie = 0;
                m_ConnectionPoint.Advise(sinkHelper, out pdwCookie);
                sinkHelper.m_dwCookie = pdwCookie;
                sinkHelper.m_ErrorDelegate = handler;
                m_aEventSinkHelpers.Add(sinkHelper);
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Same search and last-helper release as remove_MouseDown, applied to the Error field.
        /// </summary>
        public void remove_Error(_DORADCEvents_ErrorEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if (m_aEventSinkHelpers != null)
                {
                    int loopTo = m_aEventSinkHelpers.Count;
                    for (int i = 0; i < loopTo; i++)
                    {
                        _DORADCEvents_SinkHelper sinkHelper = (_DORADCEvents_SinkHelper)
                            m_aEventSinkHelpers[i];
                        if (sinkHelper.m_ErrorDelegate is object && sinkHelper.m_ErrorDelegate.Equals(handler))
                        {
                            m_aEventSinkHelpers.RemoveAt(i);
                            m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                            if (loopTo > 1)
                            {
                                break;
                            }

                            System.Runtime.InteropServices.Marshal.ReleaseComObject(
                                m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                            break;
                        }
                    }
                }
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Same sequence as add_MouseDown, with the handler stored in the helper's Validate field.
        /// </summary>
        public void add_Validate(_DORADCEvents_ValidateEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if (m_ConnectionPoint == null)
                    Init();
                _DORADCEvents_SinkHelper sinkHelper = new _DORADCEvents_SinkHelper();
                int pdwCookie = 0;
                m_ConnectionPoint.Advise(sinkHelper, out pdwCookie);
                sinkHelper.m_dwCookie = pdwCookie;
                sinkHelper.m_ValidateDelegate = handler;
                m_aEventSinkHelpers.Add(sinkHelper);
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Same search and last-helper release as remove_MouseDown, applied to the Validate field.
        /// </summary>
        public void remove_Validate(_DORADCEvents_ValidateEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if (m_aEventSinkHelpers != null)
                {
                    int loopTo = m_aEventSinkHelpers.Count;
                    for (int i = 0; i < loopTo; i++)
                    {
                        _DORADCEvents_SinkHelper sinkHelper = (_DORADCEvents_SinkHelper)
                            m_aEventSinkHelpers[i];
                        if (sinkHelper.m_ValidateDelegate is object && sinkHelper.m_ValidateDelegate.Equals(handler))
                        {
                            m_aEventSinkHelpers.RemoveAt(i);
                            m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                            if (loopTo > 1)
                            {
                                break;
                            }

                            System.Runtime.InteropServices.Marshal.ReleaseComObject(
                                m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                            break;
                        }
                    }
                }
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// No connection is made here; the lookup waits until the first handler is added.
        /// </summary>
        public _DORADCEvents_EventProvider(object Container)
        {
            // The cast throws an InvalidCastException at construction time if the object does not
            // implement IConnectionPointContainer.
            m_ConnectionPointContainer =
                (System.Runtime.InteropServices.ComTypes.IConnectionPointContainer)
                Container;
        }

        /// <summary>
        /// Runs the finalization logic right away and then stops the garbage collector from running
        /// it a second time.
        /// </summary>
        public void Dispose()
        {
            // Finalize is not public, so it is found through reflection with the NonPublic and
            // Instance flags and invoked on this instance with no arguments.
            GetType().GetMethod("Finalize",
                System.Reflection.BindingFlags.NonPublic | System.Reflection.BindingFlags.Instance)
                .Invoke(this, null);
            // Called after the cleanup has run, so the finalizer will not execute again later on
            // the same instance.
            System.GC.SuppressFinalize(this);
        }
    }
}
