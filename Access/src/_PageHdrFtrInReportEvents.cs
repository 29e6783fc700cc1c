/*
 * Declares two host callbacks, Format and Print, as an IUnknown-based interface with matching
 * delegates. Each callback gets an out Cancel that the handler must assign and a by-reference
 * count that is copied back to the host after the call.
 */
namespace Access
{
    using System;
    using System.Diagnostics.CodeAnalysis;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    using System.Runtime.InteropServices.ComTypes;
    
    
    [ComImport]
    [Guid("7AD9E905-BAF8-11CE-A68A-00AA003F0F07")]
    [TypeLibType(TypeLibTypeFlags.FHidden)]
    [InterfaceType(ComInterfaceType.InterfaceIsIUnknown)]
    public interface _PageHdrFtrInReportEvents
    {
        [MethodImpl(MethodImplOptions.InternalCall)]
        void Format(out short Cancel, [In, Out] ref short FormatCount);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        void Print(out short Cancel, [In, Out] ref short PrintCount);
    }
    
    [ComVisible(false)]
    public delegate void _PageHdrFtrInReportEvents_FormatEventHandler(out short Cancel, [In, Out] ref short FormatCount);
 
    
    [ComVisible(false)]
    public delegate void _PageHdrFtrInReportEvents_PrintEventHandler(out short Cancel, [In, Out] ref short PrintCount);
}
