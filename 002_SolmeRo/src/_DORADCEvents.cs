/*
 * Declares the six dispatch callbacks that the control fires as events. The sink helper implements
 * this interface, and each event delegate copies one of its method signatures.
 */
namespace SolmeRo
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    using System.Security;

    [ComImport, Guid("92096212-97DF-11CF-9F27-02608C4BF3B5"), InterfaceType(ComInterfaceType.InterfaceIsIDispatch), TypeLibType(TypeLibTypeFlags.FDispatchable)]
    public interface _DORADCEvents
    {
        /// <summary>
        /// Both parameters are ref, so any value a handler assigns is returned to the control after
        /// the call.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig), DispId(2)]
        void Validate(ref short Action, ref short Save);
        [DispId(1), MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
        void Reposition();
        /// <summary>
        /// x and y are pixel coordinates per their stdole aliases, and the Button and Shift shorts
        /// reach handlers unchanged.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig), DispId(-607)]
        void MouseUp(short Button, short Shift, [ComAliasName("stdole.OLE_XPOS_PIXELS")] int x, [ComAliasName("stdole.OLE_YPOS_PIXELS")] int y);
        [DispId(-606), MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
        void MouseMove(short Button, short Shift, [ComAliasName("stdole.OLE_XPOS_PIXELS")] int x, [ComAliasName("stdole.OLE_YPOS_PIXELS")] int y);
        [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig), DispId(-605)]
        void MouseDown(short Button, short Shift, [ComAliasName("stdole.OLE_XPOS_PIXELS")] int x, [ComAliasName("stdole.OLE_YPOS_PIXELS")] int y);
        /// <summary>
        /// As with Validate, DataErr and Response are ref, so a handler's writes flow back to the
        /// caller.
        /// </summary>
        [DispId(-608), MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
        void Error(ref short DataErr, ref short Response);
    }
}
