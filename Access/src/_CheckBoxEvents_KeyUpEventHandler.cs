/*
 * Declares the check box key-up handler type, with 16-bit KeyCode and Shift both passed by
 * reference in and out.
 */
namespace Access
{
    using System.Runtime.InteropServices;

    [ComVisible(false)]
    public delegate void _CheckBoxEvents_KeyUpEventHandler([In, Out, MarshalAs(UnmanagedType.I2)] ref short KeyCode, [In, Out, MarshalAs(UnmanagedType.I2)] ref short Shift);
}
