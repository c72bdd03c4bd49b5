/*
 * Parameterless managed handler for the Reposition callback, hidden from COM.
 */
namespace SolmeRo
{
    using System.Runtime.InteropServices;

    [ComVisible(false)]
    public delegate void _DORADCEvents_RepositionEventHandler();
}
