/*
 * Declares the parameterless handler type for the frame's after-update event.
 */
namespace Access
{
    using System.Runtime.InteropServices;

    [ComVisible(false)]
    public delegate void _BoundObjectFrameEvents_AfterUpdateEventHandler();
}
