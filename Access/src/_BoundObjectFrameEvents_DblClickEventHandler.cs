/*
 * Declares the frame double-click handler type, whose handler must assign the out Cancel.
 */
namespace Access
{
    using System.Runtime.InteropServices;

    [ComVisible(false)]
    public delegate void _BoundObjectFrameEvents_DblClickEventHandler(out short Cancel);
}
