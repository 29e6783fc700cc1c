/*
 * Declares the frame before-update handler type; because Cancel is out, every handler must assign
 * it.
 */
namespace Access
{
    using System.Runtime.InteropServices;

    [ComVisible(false)]
    public delegate void _BoundObjectFrameEvents_BeforeUpdateEventHandler(out short Cancel);
}
