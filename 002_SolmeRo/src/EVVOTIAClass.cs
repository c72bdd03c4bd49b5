/*
 * Wraps a COM-created control class for managed code. The runtime makes the object from the class
 * GUID and sends the four extern method calls to it by DispId. The six extern events are raised
 * from callbacks on the _DORADCEvents source interface.
 */
namespace SolmeRo
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    using System.Security;

    /// <summary>
    /// The source-interface string is a null-separated list ended by a double null, and it names
    /// _DORADCEvents as the event interface.
    /// </summary>
    [ComImport, Guid("EC4CF635-D196-11CE-9027-02608C4BF3B5"), TypeLibType(TypeLibTypeFlags.FCanCreate | TypeLibTypeFlags.FLicensed), ClassInterface(ClassInterfaceType.None), ComSourceInterfaces("SolmeRo._DORADCEvents\0\0")]
    public class EVVOTIAClass : _DORADC, EVVOTIA, _DORADCEvents_Event
    {
        [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig), DispId(-552)]
        public virtual extern void AboutBox();
        /// <summary>
        /// 0x16 is 22 and 0x15 below is 21, matching the DispIds that _DORADC gives UpdateControls
        /// and UpdateRecord.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig), DispId(0x16)]
        public virtual extern void UpdateControls();
        [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig), DispId(0x15)]
        public virtual extern void UpdateRecord();
        [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig), DispId(-550)]
        public virtual extern void Refresh();

        /// <summary>
        /// Each event's handler type copies the signature of the _DORADCEvents method with the same
        /// name.
        /// </summary>
        public virtual extern event _DORADCEvents_ValidateEventHandler Validate;
        public virtual extern event _DORADCEvents_RepositionEventHandler Reposition;
        public virtual extern event _DORADCEvents_MouseUpEventHandler MouseUp;
        public virtual extern event _DORADCEvents_MouseMoveEventHandler MouseMove;
        public virtual extern event _DORADCEvents_MouseDownEventHandler MouseDown;
        public virtual extern event _DORADCEvents_ErrorEventHandler Error;
    }
}
