/*
 * Declares the frame's outgoing event interface as an IUnknown-based vtable interface, which a
 * .NET sink implements so the control can call into it. Because dispatch goes by slot, the method
 * order must match the type library exactly. Each method mirrors one frame handler delegate, and
 * by-reference parameters carry values back to the control once the handler returns.
 */
namespace Access
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ComImport, Guid("BC9E4349-F037-11CD-8701-00AA003F0F07"), TypeLibType(TypeLibTypeFlags.FHidden), InterfaceType(ComInterfaceType.InterfaceIsIUnknown)]
    public interface _BoundObjectFrameEvents
    {
        /// <summary>
        /// Updated takes the first slot and passes its 16-bit Code in and out.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        void Updated([In, Out, MarshalAs(UnmanagedType.I2)] ref short Code);
        /// <summary>
        /// BeforeUpdate, Exit and DblClick take an out Cancel, so any implementer must assign it.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        void BeforeUpdate(out short Cancel);
        [MethodImpl(MethodImplOptions.InternalCall)]
        void AfterUpdate();
        [MethodImpl(MethodImplOptions.InternalCall)]
        void Enter();
        [MethodImpl(MethodImplOptions.InternalCall)]
        void Exit(out short Cancel);
        [MethodImpl(MethodImplOptions.InternalCall)]
        void GotFocus();
        [MethodImpl(MethodImplOptions.InternalCall)]
        void LostFocus();
        [MethodImpl(MethodImplOptions.InternalCall)]
        void Click();
        [MethodImpl(MethodImplOptions.InternalCall)]
        void DblClick(out short Cancel);
        /// <summary>
        /// All three mouse methods share one shape: 16-bit Button and Shift plus 4-byte float X and
        /// Y, all passed by reference.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        void MouseDown([In, Out, MarshalAs(UnmanagedType.I2)] ref short Button, [In, Out, MarshalAs(UnmanagedType.I2)] ref short Shift, [In, Out, MarshalAs(UnmanagedType.R4)] ref float X, [In, Out, MarshalAs(UnmanagedType.R4)] ref float Y);
        [MethodImpl(MethodImplOptions.InternalCall)]
        void MouseMove([In, Out, MarshalAs(UnmanagedType.I2)] ref short Button, [In, Out, MarshalAs(UnmanagedType.I2)] ref short Shift, [In, Out, MarshalAs(UnmanagedType.R4)] ref float X, [In, Out, MarshalAs(UnmanagedType.R4)] ref float Y);
        [MethodImpl(MethodImplOptions.InternalCall)]
        void MouseUp([In, Out, MarshalAs(UnmanagedType.I2)] ref short Button, [In, Out, MarshalAs(UnmanagedType.I2)] ref short Shift, [In, Out, MarshalAs(UnmanagedType.R4)] ref float X, [In, Out, MarshalAs(UnmanagedType.R4)] ref float Y);
        [MethodImpl(MethodImplOptions.InternalCall)]
        void KeyDown([In, Out, MarshalAs(UnmanagedType.I2)] ref short KeyCode, [In, Out, MarshalAs(UnmanagedType.I2)] ref short Shift);
        /// <summary>
        /// KeyPress carries only KeyAscii, while KeyDown and KeyUp carry both KeyCode and Shift.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        void KeyPress([In, Out, MarshalAs(UnmanagedType.I2)] ref short KeyAscii);
        [MethodImpl(MethodImplOptions.InternalCall)]
        void KeyUp([In, Out, MarshalAs(UnmanagedType.I2)] ref short KeyCode, [In, Out, MarshalAs(UnmanagedType.I2)] ref short Shift);
    }
}
