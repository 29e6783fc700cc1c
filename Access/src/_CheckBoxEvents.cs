/*
 * Declares the outgoing event interface that a check box calls on a .NET sink. It uses IUnknown
 * vtable dispatch, so the method order must match the type library. It has the frame's events
 * except Updated, starts with Click, and each method mirrors one check box handler delegate.
 */
namespace Access
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ComImport, TypeLibType(TypeLibTypeFlags.FHidden), Guid("BC9E4347-F037-11CD-8701-00AA003F0F07"), InterfaceType(ComInterfaceType.InterfaceIsIUnknown)]
    public interface _CheckBoxEvents
    {
        /// <summary>
        /// Click holds the first slot here, unlike the frame interface, where it comes after the
        /// focus events.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        void Click();
        /// <summary>
        /// The explicit [Out] repeats what out already implies; an implementer must still assign
        /// Cancel.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        void BeforeUpdate([Out] out short Cancel);
        [MethodImpl(MethodImplOptions.InternalCall)]
        void AfterUpdate();
        [MethodImpl(MethodImplOptions.InternalCall)]
        void Enter();
        [MethodImpl(MethodImplOptions.InternalCall)]
        void Exit([Out] out short Cancel);
        [MethodImpl(MethodImplOptions.InternalCall)]
        void GotFocus();
        [MethodImpl(MethodImplOptions.InternalCall)]
        void LostFocus();
        [MethodImpl(MethodImplOptions.InternalCall)]
        void DblClick(out short Cancel);
        /// <summary>
        /// The mouse methods pass 16-bit Button and Shift and 4-byte float coordinates by
        /// reference, in and out.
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
        /// KeyPress sits between KeyDown and KeyUp and passes a single 16-bit KeyAscii by
        /// reference.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        void KeyPress([In, Out, MarshalAs(UnmanagedType.I2)] ref short KeyAscii);
        [MethodImpl(MethodImplOptions.InternalCall)]
        void KeyUp([In, Out, MarshalAs(UnmanagedType.I2)] ref short KeyCode, [In, Out, MarshalAs(UnmanagedType.I2)] ref short Shift);
    }
}
