/*
 * Declares the parameterless handler type for the frame gaining focus.
 */
namespace Access
{
    using System.Runtime.InteropServices;

    [ComVisible(false)]
    public delegate void _BoundObjectFrameEvents_GotFocusEventHandler();
}
