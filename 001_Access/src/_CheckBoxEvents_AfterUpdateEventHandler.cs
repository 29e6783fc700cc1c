/*
 * Declares the parameterless handler type for a check box's after-update event.
 */
namespace Access
{
    using System.Runtime.InteropServices;

    [TypeLibType(TypeLibTypeFlags.FHidden), ComVisible(false)]
    public delegate void _CheckBoxEvents_AfterUpdateEventHandler();
}
