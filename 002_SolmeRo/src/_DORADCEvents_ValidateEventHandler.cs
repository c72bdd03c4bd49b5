/*
 * Managed handler for Validate, where ref Action and Save let handlers return values.
 */
namespace SolmeRo
{
    using System;
    using System.Runtime.InteropServices;

    [ComVisible(false)]
    public delegate void _DORADCEvents_ValidateEventHandler(ref short Action, ref short Save);
}
