/*
 * Declares the parameterless handler type for a check box losing focus.
 */
namespace Access
{
    using System.Runtime.InteropServices;

    [ComVisible(false)]
    public delegate void _CheckBoxEvents_LostFocusEventHandler();
}
