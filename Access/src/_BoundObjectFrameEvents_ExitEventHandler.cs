/*
 * Declares the frame exit handler type; a handler must set its out Cancel before returning.
 */
namespace Access
{
    using System.Runtime.InteropServices;

    [ComVisible(false)]
    public delegate void _BoundObjectFrameEvents_ExitEventHandler(out short Cancel);
}
