/*
 * Receives _DORADCEvents callbacks from the control and passes each one to a managed delegate
 * stored in a public field. The code that connects the sink assigns those fields. A callback whose
 * field is still null returns without doing anything, so events with no handler are dropped
 * instead of throwing a NullReferenceException back into COM.
 */
namespace SolmeRo
{
    using System.Runtime.InteropServices;

    /// <summary>
    /// ClassInterface None means COM reaches this object through the _DORADCEvents interface it
    /// implements, not through a generated class interface.
    /// </summary>
    [ClassInterface(ClassInterfaceType.None), TypeLibType(TypeLibTypeFlags.FHidden)]
    public sealed class _DORADCEvents_SinkHelper : _DORADCEvents
    {
        /// <summary>
        /// Each field holds one delegate, which may be multicast and carry several handlers, and
        /// null means no handler is attached.
        /// </summary>
        public _DORADCEvents_MouseDownEventHandler m_MouseDownDelegate;
        public _DORADCEvents_MouseMoveEventHandler m_MouseMoveDelegate;
        public _DORADCEvents_MouseUpEventHandler m_MouseUpDelegate;
        public _DORADCEvents_RepositionEventHandler m_RepositionDelegate;
        public _DORADCEvents_ErrorEventHandler m_ErrorDelegate;
        public _DORADCEvents_ValidateEventHandler m_ValidateDelegate;
        public int m_dwCookie;

        public void MouseDown(short button, short shift, int x, int y)
        {
            if (this.m_MouseDownDelegate != null)
            {
                this.m_MouseDownDelegate(button, shift, x, y);
            }
        }

        public void MouseMove(short button, short shift, int x, int y)
        {
            if (this.m_MouseMoveDelegate != null)
            {
                this.m_MouseMoveDelegate(button, shift, x, y);
            }
        }

        public void MouseUp(short button, short shift, int x, int y)
        {
            if (this.m_MouseUpDelegate != null)
            {
                this.m_MouseUpDelegate(button, shift, x, y);
            }
        }

        public void Reposition()
        {
            if (this.m_RepositionDelegate != null)
            {
                this.m_RepositionDelegate();
            }
        }

        /// <summary>
        /// dataErr and response go into the delegate by ref, so the values it assigns become this
        /// method's outgoing values, which the control sees.
        /// </summary>
        public void Error(ref short dataErr, ref short response)
        {
            if (this.m_ErrorDelegate != null)
            {
                this.m_ErrorDelegate(ref dataErr, ref response);
            }
        }

        public void Validate(ref short action, ref short save)
        {
            if (this.m_ValidateDelegate != null)
            {
                this.m_ValidateDelegate(ref action, ref save);
            }
        }

        /// <summary>
        /// The constructor is internal, so only code in this assembly can create sinks. Every
        /// delegate starts null and m_dwCookie starts at zero, so each callback does nothing until
        /// its field is assigned.
        /// </summary>
        internal _DORADCEvents_SinkHelper()
        {
            this.m_dwCookie = 0;
            this.m_MouseDownDelegate = null;
            this.m_MouseMoveDelegate = null;
            this.m_MouseUpDelegate = null;
            this.m_RepositionDelegate = null;
            this.m_ErrorDelegate = null;
            this.m_ValidateDelegate = null;
        }
    }
}
