/*
 * Declares the IUnknown-based interface through which the host raises palette button events, plus
 * delegate types for managed handlers. The events cover clicks, value updates, entering and
 * leaving, focus, mouse and keyboard input. Because there is no IDispatch path, the host calls by
 * vtable slot and the method order must stay as declared. Parameters marked out must be assigned
 * by a handler, and In and Out ref parameters are copied back to the host after the call.
 */
namespace Access
{
    using System;
    using System.Diagnostics.CodeAnalysis;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    using System.Runtime.InteropServices.ComTypes;
    
    
    [ComImport]
    [TypeLibType(TypeLibTypeFlags.FHidden)]
    [InterfaceType(ComInterfaceType.InterfaceIsIUnknown)]
    [Guid("A843CCD0-6E2C-11CF-A219-00A0C90542FF")]
    public interface _PaletteButtonEvents
    {
        [MethodImpl(MethodImplOptions.InternalCall)]
        void Click();
        
        /// <summary>
        /// BeforeUpdate, Exit and DblClick each hand the handler an out Cancel, which a C#
        /// implementation has to set before returning even when nothing should be cancelled.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        void BeforeUpdate(out short Cancel);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        void AfterUpdate();
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        void Enter();
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        void Exit(out short Cancel);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        void GotFocus();
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        void LostFocus();
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        void DblClick(out short Cancel);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        void MouseDown([In, Out] ref short Button, [In, Out] ref short Shift, [In, Out] ref float X, [In, Out] ref float Y);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        void MouseMove([In, Out] ref short Button, [In, Out] ref short Shift, [In, Out] ref float X, [In, Out] ref float Y);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        void MouseUp([In, Out] ref short Button, [In, Out] ref short Shift, [In, Out] ref float X, [In, Out] ref float Y);
        
        /// <summary>
        /// KeyDown and KeyUp pass the key code and shift state by reference, and KeyPress passes a
        /// single short by reference, so any change a handler makes to these values reaches the
        /// host.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        void KeyDown([In, Out] ref short KeyCode, [In, Out] ref short Shift);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        void KeyPress([In, Out] ref short KeyAscii);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        void KeyUp([In, Out] ref short KeyCode, [In, Out] ref short Shift);
    }
    
    /// <summary>
    /// Each delegate below has the same parameter list as the interface method its name ends with,
    /// and ComVisible false keeps it out of COM.
    /// </summary>
    [ComVisible(false)]
    public delegate void _PaletteButtonEvents_AfterUpdateEventHandler();
    
    [ComVisible(false)]
    public delegate void _PaletteButtonEvents_BeforeUpdateEventHandler(out short Cancel);

    [ComVisible(false)]
    public delegate void _PaletteButtonEvents_ClickEventHandler();

    [ComVisible(false)]
    public delegate void _PaletteButtonEvents_DblClickEventHandler(out short Cancel);

    [ComVisible(false)]
    public delegate void _PaletteButtonEvents_EnterEventHandler();

    [ComVisible(false)]
    public delegate void _PaletteButtonEvents_ExitEventHandler(out short Cancel);

    [ComVisible(false)]
    public delegate void _PaletteButtonEvents_GotFocusEventHandler();
    
    [ComVisible(false)]
    public delegate void _PaletteButtonEvents_KeyDownEventHandler([In, Out] ref short KeyCode, [In, Out] ref short Shift);

    [ComVisible(false)]
    public delegate void _PaletteButtonEvents_KeyPressEventHandler([In, Out] ref short KeyAscii);

    [ComVisible(false)]
    public delegate void _PaletteButtonEvents_KeyUpEventHandler([In, Out] ref short KeyCode, [In, Out] ref short Shift);
}
