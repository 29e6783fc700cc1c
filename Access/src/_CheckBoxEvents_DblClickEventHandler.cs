/*
 * Declares the check box double-click handler type; handlers must assign the out Cancel.
 */
namespace Access
{
    using System.Runtime.InteropServices;

    [ComVisible(false)]
    public delegate void _CheckBoxEvents_DblClickEventHandler(out short Cancel);
}
