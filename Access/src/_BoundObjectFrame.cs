/*
 * Declares the COM dual interface of a bound object frame control, so .NET code can reach it
 * through either the vtable or IDispatch. It extends IAccessible and redeclares the accessibility
 * getters and setters, hidden and non-browsable, with their standard negative dispatch IDs. It
 * then adds the control's own members for verb lookup, resizing, requery, focus, expression
 * evaluation and moving. Each member is InternalCall with no body, so the runtime forwards every
 * call to the COM object. For that reason the member order and DispIds must match the type library
 * and must not be rearranged.
 */
namespace Access
{
    using Microsoft.Office.Core;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ComImport, TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable), Guid("3B06E958-E47C-11CD-8701-00AA003F0F07")]
    public interface _BoundObjectFrame : IAccessible
    {
        /// <summary>
        /// SpecialName marks this as a property getter for the accessible name of the object or of
        /// the child named by varChild. UnmanagedType.Struct marshals varChild as a VARIANT, and
        /// Optional lets late-bound callers omit it.
        /// </summary>
        [DispId(-5003), TypeLibFunc(TypeLibFuncFlags.FHidden | TypeLibFuncFlags.FNonBrowsable), MethodImpl(MethodImplOptions.InternalCall), SpecialName]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_accName([In, Optional, MarshalAs(UnmanagedType.Struct)] object varChild);
        [return: MarshalAs(UnmanagedType.BStr)]
        [DispId(-5004), TypeLibFunc(TypeLibFuncFlags.FHidden | TypeLibFuncFlags.FNonBrowsable), MethodImpl(MethodImplOptions.InternalCall), SpecialName]
        string get_accValue([In, Optional, MarshalAs(UnmanagedType.Struct)] object varChild);
        [return: MarshalAs(UnmanagedType.BStr)]
        [DispId(-5005), TypeLibFunc(TypeLibFuncFlags.FHidden | TypeLibFuncFlags.FNonBrowsable), MethodImpl(MethodImplOptions.InternalCall), SpecialName]
        string get_accDescription([In, Optional, MarshalAs(UnmanagedType.Struct)] object varChild);
        /// <summary>
        /// Role and state come back as VARIANTs, not strings, so the caller receives a boxed object
        /// whose type it must inspect.
        /// </summary>
        [return: MarshalAs(UnmanagedType.Struct)]
        [DispId(-5006), TypeLibFunc(TypeLibFuncFlags.FHidden | TypeLibFuncFlags.FNonBrowsable), MethodImpl(MethodImplOptions.InternalCall), SpecialName]
        object get_accRole([In, Optional, MarshalAs(UnmanagedType.Struct)] object varChild);
        [return: MarshalAs(UnmanagedType.Struct)]
        [DispId(-5007), MethodImpl(MethodImplOptions.InternalCall), TypeLibFunc(TypeLibFuncFlags.FHidden | TypeLibFuncFlags.FNonBrowsable), SpecialName]
        object get_accState([In, Optional, MarshalAs(UnmanagedType.Struct)] object varChild);
        [return: MarshalAs(UnmanagedType.BStr)]
        [DispId(-5008), MethodImpl(MethodImplOptions.InternalCall), TypeLibFunc(TypeLibFuncFlags.FHidden | TypeLibFuncFlags.FNonBrowsable), SpecialName]
        string get_accHelp([In, Optional, MarshalAs(UnmanagedType.Struct)] object varChild);
        /// <summary>
        /// Returns an int and also writes a help file path through the out BSTR; both refer to the
        /// same target in varChild.
        /// </summary>
        [TypeLibFunc(TypeLibFuncFlags.FHidden | TypeLibFuncFlags.FNonBrowsable), DispId(-5009), MethodImpl(MethodImplOptions.InternalCall), SpecialName]
        int get_accHelpTopic([MarshalAs(UnmanagedType.BStr)] out string pszHelpFile, [In, Optional, MarshalAs(UnmanagedType.Struct)] object varChild);
        [return: MarshalAs(UnmanagedType.BStr)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden | TypeLibFuncFlags.FNonBrowsable), DispId(-5010), MethodImpl(MethodImplOptions.InternalCall), SpecialName]
        string get_accKeyboardShortcut([In, Optional, MarshalAs(UnmanagedType.Struct)] object varChild);
        [DispId(-5013), MethodImpl(MethodImplOptions.InternalCall), TypeLibFunc(TypeLibFuncFlags.FHidden | TypeLibFuncFlags.FNonBrowsable), SpecialName]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_accDefaultAction([In, Optional, MarshalAs(UnmanagedType.Struct)] object varChild);
        /// <summary>
        /// flagsSelect is a plain int whose bit meanings are set by the accessibility standard
        /// rather than declared here.
        /// </summary>
        [DispId(-5014), MethodImpl(MethodImplOptions.InternalCall), TypeLibFunc(TypeLibFuncFlags.FHidden | TypeLibFuncFlags.FNonBrowsable)]
        void accSelect([In] int flagsSelect, [In, Optional, MarshalAs(UnmanagedType.Struct)] object varChild);
        /// <summary>
        /// Returns nothing; the left, top, width and height of the target come back through the
        /// four out ints.
        /// </summary>
        [TypeLibFunc(TypeLibFuncFlags.FHidden | TypeLibFuncFlags.FNonBrowsable), DispId(-5015), MethodImpl(MethodImplOptions.InternalCall)]
        void accLocation(out int pxLeft, out int pyTop, out int pcxWidth, out int pcyHeight, [In, Optional, MarshalAs(UnmanagedType.Struct)] object varChild);
        /// <summary>
        /// Begins at varStart, moves in direction navDir, and returns the element reached as a
        /// VARIANT.
        /// </summary>
        [DispId(-5016), TypeLibFunc(TypeLibFuncFlags.FHidden | TypeLibFuncFlags.FNonBrowsable), MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Struct)]
        object accNavigate([In] int navDir, [In, Optional, MarshalAs(UnmanagedType.Struct)] object varStart);
        /// <summary>
        /// Takes a point as two ints and returns a VARIANT naming what lies at that point.
        /// </summary>
        [return: MarshalAs(UnmanagedType.Struct)]
        [MethodImpl(MethodImplOptions.InternalCall), TypeLibFunc(TypeLibFuncFlags.FHidden | TypeLibFuncFlags.FNonBrowsable), DispId(-5017)]
        object accHitTest([In] int xLeft, [In] int yTop);
        [DispId(-5018), TypeLibFunc(TypeLibFuncFlags.FHidden | TypeLibFuncFlags.FNonBrowsable), MethodImpl(MethodImplOptions.InternalCall)]
        void accDoDefaultAction([In, Optional, MarshalAs(UnmanagedType.Struct)] object varChild);
        /// <summary>
        /// This setter shares DispId -5003 with get_accName, so the pair forms a single COM
        /// property. The varChild argument comes before the new value.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(-5003), TypeLibFunc(TypeLibFuncFlags.FHidden | TypeLibFuncFlags.FNonBrowsable), SpecialName]
        void set_accName([In, Optional, MarshalAs(UnmanagedType.Struct)] object varChild, [In, Optional, MarshalAs(UnmanagedType.BStr)] string pszName);
        [TypeLibFunc(TypeLibFuncFlags.FHidden | TypeLibFuncFlags.FNonBrowsable), DispId(-5004), MethodImpl(MethodImplOptions.InternalCall), SpecialName]
        void set_accValue([In, Optional, MarshalAs(UnmanagedType.Struct)] object varChild, [In, Optional, MarshalAs(UnmanagedType.BStr)] string pszValue);
        /// <summary>
        /// Indexed property getter that returns one verb string for the given Index. The DispIds
        /// from here on belong to this control and are not standard ones.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x839), SpecialName]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_ObjectVerbs([In] int Index);
        /// <summary>
        /// SizeToFit, Requery, Goto and SetFocus take no arguments and return nothing; Goto is
        /// hidden from browsers.
        /// </summary>
        [DispId(0x867), MethodImpl(MethodImplOptions.InternalCall)]
        void SizeToFit();
        [DispId(0x7e2), MethodImpl(MethodImplOptions.InternalCall)]
        void Requery();
        [DispId(0x7e7), TypeLibFunc(TypeLibFuncFlags.FHidden), MethodImpl(MethodImplOptions.InternalCall)]
        void Goto();
        [DispId(0x7e6), MethodImpl(MethodImplOptions.InternalCall)]
        void SetFocus();
        /// <summary>
        /// Hidden member at DispId -5, the standard evaluate slot. It takes the expression text and
        /// an argument array passed by reference as a SAFEARRAY, and returns a VARIANT.
        /// </summary>
        [return: MarshalAs(UnmanagedType.Struct)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden), DispId(-5), MethodImpl(MethodImplOptions.InternalCall)]
        object _Evaluate([In, MarshalAs(UnmanagedType.BStr)] string bstrExpr, [In] ref object[] ppsa);
        /// <summary>
        /// Only Left is required; Top, Width and Height are optional VARIANTs, so late-bound
        /// callers may pass just a new left position.
        /// </summary>
        [DispId(0x918), MethodImpl(MethodImplOptions.InternalCall)]
        void Move([In, MarshalAs(UnmanagedType.Struct)] object Left, [In, Optional, MarshalAs(UnmanagedType.Struct)] object Top, [In, Optional, MarshalAs(UnmanagedType.Struct)] object Width, [In, Optional, MarshalAs(UnmanagedType.Struct)] object Height);
    }
}
