/*
 * Declares the frame updated handler type, passing a 16-bit Code by reference in and out.
 */
namespace Access
{
    using System.Runtime.InteropServices;

    [ComVisible(false)]
    public delegate void _BoundObjectFrameEvents_UpdatedEventHandler([In, Out, MarshalAs(UnmanagedType.I2)] ref short Code);
}
