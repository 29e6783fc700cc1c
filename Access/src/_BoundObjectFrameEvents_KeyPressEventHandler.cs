/*
 * Declares the frame key-press handler type, passing the 16-bit KeyAscii by reference so a
 * handler's change is copied back.
 */
namespace Access
{
    using System.Runtime.InteropServices;

    [ComVisible(false)]
    public delegate void _BoundObjectFrameEvents_KeyPressEventHandler([In, Out, MarshalAs(UnmanagedType.I2)] ref short KeyAscii);
}
