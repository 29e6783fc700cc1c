/*
 * Declares the check box exit handler type; handlers must assign the out Cancel.
 */
namespace Access
{
    using System.Runtime.InteropServices;

    [ComVisible(false)]
    public delegate void _CheckBoxEvents_ExitEventHandler(out short Cancel);
}
