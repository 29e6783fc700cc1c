/*
 * Declares how managed code talks to a list box control's COM object. The _ListBox interface lists
 * the calls made into the control, and _ListBoxEvents lists the notifications the control sends
 * back. The fourteen delegates give managed handlers one signature per notification. No interface
 * method here has a managed body: each is marked runtime-implemented, so every call is forwarded
 * to the wrapped COM object. A get_ and set_ method that share one DispId act as the two halves of
 * a single COM property, as with accName, accValue and Selected.
 */
namespace Access
{
    using System.Runtime.InteropServices;
    
    
    /// <summary>
    /// ComImport with a fixed Guid means the runtime never expects a managed implementation;
    /// casting a COM object to this type queries that object for the interface id. The members that
    /// repeat IAccessible's signatures are declared again here. The runtime binds the members of an
    /// imported interface by their listed order, so new members belong after the existing ones, not
    /// between them.
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.GuidAttribute("3B06E95A-E47C-11CD-8701-00AA003F0F07")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable)]
    public interface _ListBox : Microsoft.Office.Core.IAccessible
    {
        
        /// <summary>
        /// The name comes back as a BSTR marshalled to string. varChild travels as a VARIANT and is
        /// optional, so a C# caller may leave it out; the compiler then passes Type.Missing, which
        /// reaches COM as a not-supplied argument. The same rule holds for every optional varChild
        /// below.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(-5003)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(TypeLibFuncFlags.FHidden | TypeLibFuncFlags.FNonBrowsable)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        string get_accName([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] object varChild);
        
        /// <summary>
        /// Shares DispId -5004 with set_accValue, so the getter and setter are one COM property
        /// seen from both sides.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(-5004)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(TypeLibFuncFlags.FHidden | TypeLibFuncFlags.FNonBrowsable)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        string get_accValue([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] object varChild);
        
        /// <summary>
        /// Same shape as get_accName: an optional VARIANT child selector in, a BSTR string out.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(-5005)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(TypeLibFuncFlags.FHidden | TypeLibFuncFlags.FNonBrowsable)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        string get_accDescription([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] object varChild);
        
        /// <summary>
        /// Unlike the string getters, the role is returned as a VARIANT boxed in object, so callers
        /// must check its runtime type before casting it.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(-5006)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(TypeLibFuncFlags.FHidden | TypeLibFuncFlags.FNonBrowsable)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        object get_accRole([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] object varChild);
        
        /// <summary>
        /// Also returns a VARIANT in object, not a string, so the same type check applies as for
        /// get_accRole.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(-5007)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(TypeLibFuncFlags.FHidden | TypeLibFuncFlags.FNonBrowsable)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        object get_accState([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] object varChild);
        
        /// <summary>
        /// Returns a BSTR string for the optional child, marshalled the same way as get_accName.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(-5008)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(TypeLibFuncFlags.FHidden | TypeLibFuncFlags.FNonBrowsable)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        string get_accHelp([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] object varChild);
        
        /// <summary>
        /// Yields two results: the int return value and the help file string through the out
        /// parameter. The out parameter comes before the optional varChild, so it must always be
        /// supplied.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(-5009)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(TypeLibFuncFlags.FHidden | TypeLibFuncFlags.FNonBrowsable)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        int get_accHelpTopic([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] out string pszHelpFile, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] object varChild);
        
        /// <summary>
        /// Same single optional VARIANT argument and BSTR result as the other string getters.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(-5010)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(TypeLibFuncFlags.FHidden | TypeLibFuncFlags.FNonBrowsable)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        string get_accKeyboardShortcut([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] object varChild);
        
        /// <summary>
        /// Returns the action text as a string; accDoDefaultAction below takes the same optional
        /// child selector.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(-5013)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(TypeLibFuncFlags.FHidden | TypeLibFuncFlags.FNonBrowsable)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        string get_accDefaultAction([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] object varChild);
        
        /// <summary>
        /// flagsSelect is a required int placed before the optional varChild; it is passed through
        /// unchanged, and nothing in this declaration checks its value.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(-5014)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(TypeLibFuncFlags.FHidden | TypeLibFuncFlags.FNonBrowsable)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        void accSelect([System.Runtime.InteropServices.InAttribute()] int flagsSelect, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] object varChild);
        
        /// <summary>
        /// The callee fills all four out ints. C# needs a variable for each one, even when the
        /// caller wants only one of them.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(-5015)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(TypeLibFuncFlags.FHidden | TypeLibFuncFlags.FNonBrowsable)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        void accLocation(out int pxLeft, out int pyTop, out int pcxWidth, out int pcyHeight, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] object varChild);
        
        /// <summary>
        /// navDir is required and varStart is optional; the result is a VARIANT in object, so its
        /// type must be checked before use.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(-5016)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(TypeLibFuncFlags.FHidden | TypeLibFuncFlags.FNonBrowsable)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        object accNavigate([System.Runtime.InteropServices.InAttribute()] int navDir, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] object varStart);
        
        /// <summary>
        /// The only accessibility member here with no child selector; it takes two required ints
        /// and returns a VARIANT.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(-5017)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(TypeLibFuncFlags.FHidden | TypeLibFuncFlags.FNonBrowsable)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        object accHitTest([System.Runtime.InteropServices.InAttribute()] int xLeft, [System.Runtime.InteropServices.InAttribute()] int yTop);
        
        /// <summary>
        /// Returns nothing; any failure from the COM side reaches the caller as an exception raised
        /// by the interop layer.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(-5018)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(TypeLibFuncFlags.FHidden | TypeLibFuncFlags.FNonBrowsable)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        void accDoDefaultAction([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] object varChild);
        
        /// <summary>
        /// Uses the same DispId as get_accName, making the pair one property. The child selector
        /// comes first and the new name second, and both are optional, so callers passing
        /// positional arguments must keep that order.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(-5003)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(TypeLibFuncFlags.FHidden | TypeLibFuncFlags.FNonBrowsable)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        void set_accName([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] object varChild, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string pszName);
        
        /// <summary>
        /// Shares DispId -5004 with get_accValue; arguments follow the same child-then-value order
        /// as set_accName.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(-5004)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(TypeLibFuncFlags.FHidden | TypeLibFuncFlags.FNonBrowsable)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        void set_accValue([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] object varChild, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string pszValue);
        
        /// <summary>
        /// Takes no arguments and returns nothing; the whole effect happens on the COM side.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(2144)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        void Undo();
        
        /// <summary>
        /// Index is a required int, while Row is an optional VARIANT, so get_Column(0) leaves the
        /// row unspecified. The cell value comes back as a VARIANT in object.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(2101)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        object get_Column([System.Runtime.InteropServices.InAttribute()] int Index, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] object Row);
        
        /// <summary>
        /// Returns an int for row lRow, not a bool, so callers compare it with zero themselves. It
        /// shares DispId 2113 with set_Selected.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(2113)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        int get_Selected([System.Runtime.InteropServices.InAttribute()] int lRow);
        
        /// <summary>
        /// The second argument, named pRet, is the value written for row lRow. It is an int like
        /// the getter's result, and the shared DispId 2113 pairs the two methods.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(2113)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        void set_Selected([System.Runtime.InteropServices.InAttribute()] int lRow, [System.Runtime.InteropServices.InAttribute()] int pRet);
        
        /// <summary>
        /// Index is a plain int here, while RemoveItem takes a VARIANT. The item data comes back as
        /// a VARIANT in object.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(2103)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        object get_ItemData([System.Runtime.InteropServices.InAttribute()] int Index);
        
        /// <summary>
        /// Takes no arguments; like every method in this interface, it is forwarded to the COM
        /// object.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(2151)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        void SizeToFit();

        /// <summary>
        /// Takes no arguments and returns nothing.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(2018)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        void Requery();
        
        /// <summary>
        /// Carries the same TypeLibFunc flag value, 64, as _Evaluate, and takes no arguments.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(2023)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(TypeLibFuncFlags.FHidden)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        void Goto();

        /// <summary>
        /// Takes no arguments and returns nothing.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(2022)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        void SetFocus();

        /// <summary>
        /// The expression travels as a BSTR, and the array is passed by reference. The result is a
        /// VARIANT in object, so its type must be checked before use.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(-5)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(TypeLibFuncFlags.FHidden)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        object _Evaluate([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string bstrExpr, [System.Runtime.InteropServices.InAttribute()] ref object[] ppsa);
        
        /// <summary>
        /// Only Left is required. A call such as Move(x) sends Type.Missing for Top, Width and
        /// Height. All four travel as VARIANTs, so any numeric type is boxed and passed as is.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(2328)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        void Move([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object Left, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object Top, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object Width, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object Height);
        
        /// <summary>
        /// Item is required and Index is optional. Leaving Index out passes Type.Missing rather
        /// than a number.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(2380)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        void AddItem([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string Item, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object Index);
        
        /// <summary>
        /// Index is required but typed as a VARIANT, unlike the int index of get_ItemData, so
        /// whatever the caller boxes is passed through unchanged.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(2381)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        void RemoveItem([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object Index);
    }

    /// <summary>
    /// ComVisible(false) keeps the delegate out of the COM view. Because Cancel is an out
    /// parameter, every handler must assign it on each path before returning, even when it has
    /// nothing to cancel.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _ListBoxEvents_BeforeUpdateEventHandler(out short Cancel);

    /// <summary>
    /// Takes no parameters and matches AfterUpdate in _ListBoxEvents.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _ListBoxEvents_AfterUpdateEventHandler();

    /// <summary>
    /// Takes no parameters and matches Enter in _ListBoxEvents.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _ListBoxEvents_EnterEventHandler();

    /// <summary>
    /// Same out Cancel rule as the BeforeUpdate handler: each return path must assign it.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _ListBoxEvents_ExitEventHandler(out short Cancel);

    /// <summary>
    /// Takes no parameters; matches GotFocus.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _ListBoxEvents_GotFocusEventHandler();

    /// <summary>
    /// Takes no parameters; matches LostFocus.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _ListBoxEvents_LostFocusEventHandler();

    /// <summary>
    /// Takes no parameters, unlike the double-click handler, which has an out Cancel.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _ListBoxEvents_ClickEventHandler();

    /// <summary>
    /// Carries an out Cancel that the handler must assign, unlike the plain click handler.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _ListBoxEvents_DblClickEventHandler(out short Cancel);

    /// <summary>
    /// All four values are passed by reference, so a handler's assignments reach the caller's
    /// variables. The mouse down, move and up handlers share this exact signature.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _ListBoxEvents_MouseDownEventHandler(ref short Button, ref short Shift, ref float X, ref float Y);

    /// <summary>
    /// Same ref signature as the mouse down handler.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _ListBoxEvents_MouseMoveEventHandler(ref short Button, ref short Shift, ref float X, ref float Y);

    /// <summary>
    /// Same ref signature as the mouse down handler.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _ListBoxEvents_MouseUpEventHandler(ref short Button, ref short Shift, ref float X, ref float Y);

    /// <summary>
    /// KeyCode and Shift are passed by reference, so changes made by the handler reach the caller.
    /// The key up handler shares this signature.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _ListBoxEvents_KeyDownEventHandler(ref short KeyCode, ref short Shift);

    /// <summary>
    /// A single short passed by reference; a value the handler writes replaces the caller's.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _ListBoxEvents_KeyPressEventHandler(ref short KeyAscii);

    /// <summary>
    /// Same ref signature as the key down handler.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _ListBoxEvents_KeyUpEventHandler(ref short KeyCode, ref short Shift);

    /// <summary>
    /// The fourteen methods here match the fourteen delegates above one-to-one in name and
    /// signature, so a change to either list needs the same change in the other. This interface is
    /// imported by its own Guid, declares no DispIds, and sets InterfaceType explicitly, which
    /// _ListBox does not.
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.GuidAttribute("BC9E434B-F037-11CD-8701-00AA003F0F07")]
    [System.Runtime.InteropServices.InterfaceTypeAttribute(ComInterfaceType.InterfaceIsIUnknown)]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(TypeLibTypeFlags.FHidden)]
    public interface _ListBoxEvents
    {
        
        /// <summary>
        /// Cancel is out, so an implementation must assign it before returning.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        void BeforeUpdate(out short Cancel);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        void AfterUpdate();
        
        /// <summary>
        /// Takes no parameters and matches the Enter delegate.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        void Enter();
        
        /// <summary>
        /// Same out Cancel contract as BeforeUpdate.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        void Exit(out short Cancel);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        void GotFocus();
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        void LostFocus();
        
        /// <summary>
        /// Takes no parameters, unlike DblClick.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        void Click();
        
        /// <summary>
        /// The only pointer event here with an out Cancel.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        void DblClick(out short Cancel);
        
        /// <summary>
        /// Parameters are by reference; the same four appear in MouseMove and MouseUp.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        void MouseDown(ref short Button, ref short Shift, ref float X, ref float Y);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        void MouseMove(ref short Button, ref short Shift, ref float X, ref float Y);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        void MouseUp(ref short Button, ref short Shift, ref float X, ref float Y);
        
        /// <summary>
        /// KeyCode and Shift are by reference, matching KeyUp below.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        void KeyDown(ref short KeyCode, ref short Shift);
        
        /// <summary>
        /// The single short is by reference, so an implementation can overwrite the caller's value.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        void KeyPress(ref short KeyAscii);
        
        /// <summary>
        /// Same ref pair as KeyDown.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        void KeyUp(ref short KeyCode, ref short Shift);
    }
}
