/*
 * Declares the parameterless handler type for a click on the frame.
 */
namespace Access
{
    using System.Runtime.InteropServices;

    [ComVisible(false)]
    public delegate void _BoundObjectFrameEvents_ClickEventHandler();
}
