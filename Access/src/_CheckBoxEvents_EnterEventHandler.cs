/*
 * Declares the parameterless handler type for a check box's enter event.
 */
namespace Access
{
    using System.Runtime.InteropServices;

    [ComVisible(false)]
    public delegate void _CheckBoxEvents_EnterEventHandler();
}
