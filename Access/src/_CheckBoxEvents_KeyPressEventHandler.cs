/*
 * Declares the check box key-press handler type, passing 16-bit KeyAscii by reference.
 */
namespace Access
{
    using System.Runtime.InteropServices;

    [ComVisible(false)]
    public delegate void _CheckBoxEvents_KeyPressEventHandler([In, Out, MarshalAs(UnmanagedType.I2)] ref short KeyAscii);
}
