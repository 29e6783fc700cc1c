/*
 * Declares the parameterless handler type for the frame's enter event.
 */
namespace Access
{
    using System.Runtime.InteropServices;

    [ComVisible(false)]
    public delegate void _BoundObjectFrameEvents_EnterEventHandler();
}
