/*
 * Declares the dual COM interface for a palette button object with sizing, requerying, focus,
 * evaluation and move actions, all routed through the COM interop layer. Declaration order fixes
 * the vtable slots for early-bound calls and the DispIds serve late-bound calls, so neither may
 * change.
 */
namespace Access
{
    using System;
    using System.Diagnostics.CodeAnalysis;
    using System.Reflection;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    using System.Runtime.InteropServices.ComTypes;
    
    
    /// <summary>
    /// DefaultMember names Value as the member that reflection-based binding uses when a call gives
    /// no member name.
    /// </summary>
    [ComImport]
    [DefaultMember("Value")]
    [Guid("9CD4A760-A6A9-11CE-A686-00AA003F0F07")]
    [TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable)]
    public interface _PaletteButton
    {
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(2151)]
        void SizeToFit();
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(2018)]
        void Requery();
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(2023)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden)]
        void Goto();
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(2022)]
        void SetFocus();
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(-5)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden)]
        [return: MarshalAs(UnmanagedType.Struct)]
        object _Evaluate([In, MarshalAs(UnmanagedType.BStr)] string bstrExpr, [In] ref object[] ppsa);
        
        /// <summary>
        /// Left is required; Top, Width and Height may be omitted.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(2328)]
        void Move([In, MarshalAs(UnmanagedType.Struct)] object Left, [In, Optional, MarshalAs(UnmanagedType.Struct)] object Top, [In, Optional, MarshalAs(UnmanagedType.Struct)] object Width, [In, Optional, MarshalAs(UnmanagedType.Struct)] object Height);
    }
}
