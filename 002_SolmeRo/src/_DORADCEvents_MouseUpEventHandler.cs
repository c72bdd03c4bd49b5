/*
 * Managed handler shape for MouseUp, taking the Button and Shift shorts plus pixel x and y.
 */
namespace SolmeRo
{
    using System.Runtime.InteropServices;

    [ComVisible(false)]
    public delegate void _DORADCEvents_MouseUpEventHandler(short Button, short Shift, [ComAliasName("stdole.OLE_XPOS_PIXELS")] int x, [ComAliasName("stdole.OLE_YPOS_PIXELS")] int y);
}
