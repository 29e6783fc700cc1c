/*
 * Declares the parameterless handler type for a check box's after-update event.
 */
namespace Access
{
    using System.Runtime.InteropServices;

    [ComVisible(false)]
    public delegate void _CheckBoxEvents_AfterUpdateEventHandler();
}
