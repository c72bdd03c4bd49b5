/*
 * Forwards each of the six events of _DORADCEvents_Event to the matching add_ or remove_ method
 * and passes the handler on unchanged, so each subscription advises one sink of its own. The
 * finalizer then unadvises whatever sinks are still listed. It walks the same helper list that the
 * add and remove methods build, under the same lock on this instance.
 */
namespace SolmeRo
{
    internal sealed partial class _DORADCEvents_EventProvider
    {
        /// <summary>
        /// Explicit implementations are reachable only through a _DORADCEvents_Event reference.
        /// </summary>
        event _DORADCEvents_ValidateEventHandler _DORADCEvents_Event.Validate
        {
            add { add_Validate(value); }
            remove { remove_Validate(value); }
        }

        event _DORADCEvents_RepositionEventHandler _DORADCEvents_Event.Reposition
        {
            add { add_Reposition(value); }
            remove { remove_Reposition(value); }
        }

        event _DORADCEvents_MouseUpEventHandler _DORADCEvents_Event.MouseUp
        {
            add { add_MouseUp(value); }
            remove { remove_MouseUp(value); }
        }

        event _DORADCEvents_MouseMoveEventHandler _DORADCEvents_Event.MouseMove
        {
            add { add_MouseMove(value); }
            remove { remove_MouseMove(value); }
        }

        event _DORADCEvents_MouseDownEventHandler _DORADCEvents_Event.MouseDown
        {
            add { add_MouseDown(value); }
            remove { remove_MouseDown(value); }
        }

        event _DORADCEvents_ErrorEventHandler _DORADCEvents_Event.Error
        {
            add { add_Error(value); }
            remove { remove_Error(value); }
        }

        /// <summary>
        /// Unadvises every sink still listed and lets the connection point go; Dispose runs it
        /// through reflection.
        /// </summary>
        ~_DORADCEvents_EventProvider()
        {
            // Taking the lock that add and remove take keeps the helper list from changing while
            // it is walked.
            System.Threading.Monitor.Enter(this);
            try
            {
                // Null means no handler was ever added, or the last remove already released the
                // connection point, so nothing is left to unadvise.
                if (m_ConnectionPoint == null)
                    return;
                int count = m_aEventSinkHelpers.Count;
                for (int i = 0; i < count; i++)
                {
                    _DORADCEvents_SinkHelper sinkHelper = (_DORADCEvents_SinkHelper)
                        m_aEventSinkHelpers[i];
                    // An exception from any Unadvise ends the loop and is swallowed below.
                    m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                }
                // Neither field is cleared here, and Dispose suppresses finalization afterwards,
                // so this cleanup is not repeated.
                System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
            }
            catch (System.Exception)
            {
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }
    }
}
