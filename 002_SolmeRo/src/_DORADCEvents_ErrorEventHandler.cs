/*
 * Managed handler for Error, whose ref parameters let handlers write values back.
 */
namespace SolmeRo
{
    using System.Runtime.InteropServices;

    [ComVisible(false)]
    public delegate void _DORADCEvents_ErrorEventHandler(ref short DataErr, ref short Response);
}
