/*
 * Declares the parameterless handler type for a click on a check box.
 */
namespace Access
{
    using System.Runtime.InteropServices;

    [ComVisible(false)]
    public delegate void _CheckBoxEvents_ClickEventHandler();
}
