namespace SolmeRo
{
    using System.Runtime.InteropServices;

    /// <summary>
    /// The coclass interface: the control's default interface plus its events, created through
    /// EVVOTIAClass.
    /// </summary>
    [ComImport, Guid("92096211-97DF-11CF-9F27-02608C4BF3B5"), CoClass(typeof(EVVOTIAClass))]
    public interface EVVOTIA : _DORADC, _DORADCEvents_Event
    {
    }
}
