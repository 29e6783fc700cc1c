/*
 * Declares the frame key-up handler type, with 16-bit KeyCode and Shift both passed by reference
 * in and out.
 */
namespace Access
{
    using System.Runtime.InteropServices;

    [ComVisible(false)]
    public delegate void _BoundObjectFrameEvents_KeyUpEventHandler([In, Out, MarshalAs(UnmanagedType.I2)] ref short KeyCode, [In, Out, MarshalAs(UnmanagedType.I2)] ref short Shift);
}
