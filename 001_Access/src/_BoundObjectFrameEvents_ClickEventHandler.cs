/*
 * Declares the parameterless handler type for a click on the frame.
 */
namespace Access
{
    using System.Runtime.InteropServices;

    [TypeLibType(TypeLibTypeFlags.FHidden), ComVisible(false)]
    public delegate void _BoundObjectFrameEvents_ClickEventHandler();
}
