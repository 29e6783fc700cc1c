/*
 * Declares the check box before-update handler type; handlers must assign the out Cancel.
 */
namespace Access
{
    using System.Runtime.InteropServices;

    [ComVisible(false)]
    public delegate void _CheckBoxEvents_BeforeUpdateEventHandler(out short Cancel);
}
