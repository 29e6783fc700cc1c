/*
 * Declares the page event interface the host calls into, plus matching delegate types for managed
 * handlers. The interface is IUnknown-based, so the host reaches its methods by vtable slot only
 * and their order must not change. Mouse events pass button, shift state and coordinates by
 * reference with In and Out, so any value a handler writes is copied back to the host.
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
    [Guid("3B06E975-E47C-11CD-8701-00AA003F0F07")]
    public interface _PageEvents
    {
        [MethodImpl(MethodImplOptions.InternalCall)]
        void Click();
        
        /// <summary>
        /// Cancel is an out parameter, so a managed implementation must assign it on every path,
        /// even when it does not intend to cancel.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        void DblClick(out short Cancel);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        void MouseDown([In, Out] ref short Button, [In, Out] ref short Shift, [In, Out] ref float X, [In, Out] ref float Y);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        void MouseMove([In, Out] ref short Button, [In, Out] ref short Shift, [In, Out] ref float X, [In, Out] ref float Y);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        void MouseUp([In, Out] ref short Button, [In, Out] ref short Shift, [In, Out] ref float X, [In, Out] ref float Y);
    }
    
    /// <summary>
    /// Each delegate below has the same parameter list as the interface method named in its suffix,
    /// and ComVisible false keeps it out of COM.
    /// </summary>
    [ComVisible(false)]
    public delegate void _PageEvents_ClickEventHandler();
    
    [ComVisible(false)]
    public delegate void _PageEvents_DblClickEventHandler(out short Cancel);
    
    [ComVisible(false)]
    public delegate void _PageEvents_MouseDownEventHandler([In, Out] ref short Button, [In, Out] ref short Shift, [In, Out] ref float X, [In, Out] ref float Y);
    
    [ComVisible(false)]
    public delegate void _PageEvents_MouseMoveEventHandler([In, Out] ref short Button, [In, Out] ref short Shift, [In, Out] ref float X, [In, Out] ref float Y);
    
    [ComVisible(false)]
    public delegate void _PageEvents_MouseUpEventHandler([In, Out] ref short Button, [In, Out] ref short Shift, [In, Out] ref float X, [In, Out] ref float Y);
}
