namespace SolmeRo
{
    using System.Runtime.InteropServices;

    /// <summary>
    /// The .NET events of _DORADCEvents; the runtime routes their add and remove to
    /// _DORADCEvents_EventProvider.
    /// </summary>
    [ComEventInterface(typeof(_DORADCEvents), typeof(_DORADCEvents_EventProvider)), TypeLibType(TypeLibTypeFlags.FHidden), ComVisible(false)]
    public interface _DORADCEvents_Event
    {
        event _DORADCEvents_ValidateEventHandler Validate;
        event _DORADCEvents_RepositionEventHandler Reposition;
        event _DORADCEvents_MouseUpEventHandler MouseUp;
        event _DORADCEvents_MouseMoveEventHandler MouseMove;
        event _DORADCEvents_MouseDownEventHandler MouseDown;
        event _DORADCEvents_ErrorEventHandler Error;
    }
}
