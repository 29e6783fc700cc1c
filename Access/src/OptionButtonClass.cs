/*
 * Binds a managed class to the host's option button COM object so that .NET code can create the
 * control and call it through COM interop. Each method is an extern stub with no managed body. The
 * runtime routes each call to the COM object under the dispatch id in its DispId attribute,
 * marshalling strings as BSTRs and object arguments as VARIANTs. The hidden acc members form the
 * accessibility surface, and the visible methods size, requery, focus and move the control. No
 * state is kept on the managed side.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace Access
{
	/// <summary>
	/// Because the class is marked ComImport, new asks COM to create the object registered under
	/// the Guid instead of running managed code. ClassInterface None means no class interface is
	/// generated, so members are reached through the listed interfaces. The ComSourceInterfaces
	/// string names the event interface, and the trailing null characters end the list that the
	/// attribute expects.
	/// </summary>
	[ComImport]
	[ComSourceInterfaces("Access._OptionButtonEvents\0\0")]
	[Guid("3B06E951-E47C-11CD-8701-00AA003F0F07")]
	[TypeLibType(TypeLibTypeFlags.FCanCreate | TypeLibTypeFlags.FControl)]
	[ClassInterface(ClassInterfaceType.None)]
	public class OptionButtonClass : _OptionButton, OptionButton, _OptionButtonEvents_Event
	{
		/// <summary>
		/// Uses the standard accessibility dispatch id for the name. By the accessibility
		/// convention a child id of 0 means the control itself, and from C# an omitted varChild is
		/// passed as Type.Missing.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[TypeLibFunc(TypeLibFuncFlags.FHidden | TypeLibFuncFlags.FNonBrowsable)]
		[DispId(-5003)]
		[return: MarshalAs(UnmanagedType.BStr)]
		public virtual extern string get_accName([In] [Optional] [MarshalAs(UnmanagedType.Struct)] object varChild);

		[MethodImpl(MethodImplOptions.InternalCall)]
		[TypeLibFunc(TypeLibFuncFlags.FHidden | TypeLibFuncFlags.FNonBrowsable)]
		[DispId(-5004)]
		[return: MarshalAs(UnmanagedType.BStr)]
		public virtual extern string get_accValue([In] [Optional] [MarshalAs(UnmanagedType.Struct)] object varChild);

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(-5005)]
		[TypeLibFunc(TypeLibFuncFlags.FHidden | TypeLibFuncFlags.FNonBrowsable)]
		[return: MarshalAs(UnmanagedType.BStr)]
		public virtual extern string get_accDescription([In] [Optional] [MarshalAs(UnmanagedType.Struct)] object varChild);

		/// <summary>
		/// Role comes back as a VARIANT, so callers must check the boxed type before casting; the
		/// signature allows more than an int.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(-5006)]
		[TypeLibFunc(TypeLibFuncFlags.FHidden | TypeLibFuncFlags.FNonBrowsable)]
		[return: MarshalAs(UnmanagedType.Struct)]
		public virtual extern object get_accRole([In] [Optional] [MarshalAs(UnmanagedType.Struct)] object varChild);

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(-5007)]
		[TypeLibFunc(TypeLibFuncFlags.FHidden | TypeLibFuncFlags.FNonBrowsable)]
		[return: MarshalAs(UnmanagedType.Struct)]
		public virtual extern object get_accState([In] [Optional] [MarshalAs(UnmanagedType.Struct)] object varChild);

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(-5008)]
		[TypeLibFunc(TypeLibFuncFlags.FHidden | TypeLibFuncFlags.FNonBrowsable)]
		[return: MarshalAs(UnmanagedType.BStr)]
		public virtual extern string get_accHelp([In] [Optional] [MarshalAs(UnmanagedType.Struct)] object varChild);

		/// <summary>
		/// Returns the topic number as the result and the help file path through the out parameter,
		/// so both must be read together.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[TypeLibFunc(TypeLibFuncFlags.FHidden | TypeLibFuncFlags.FNonBrowsable)]
		[DispId(-5009)]
		public virtual extern int get_accHelpTopic([MarshalAs(UnmanagedType.BStr)] out string pszHelpFile, [In] [Optional] [MarshalAs(UnmanagedType.Struct)] object varChild);

		[MethodImpl(MethodImplOptions.InternalCall)]
		[TypeLibFunc(TypeLibFuncFlags.FHidden | TypeLibFuncFlags.FNonBrowsable)]
		[DispId(-5010)]
		[return: MarshalAs(UnmanagedType.BStr)]
		public virtual extern string get_accKeyboardShortcut([In] [Optional] [MarshalAs(UnmanagedType.Struct)] object varChild);

		[MethodImpl(MethodImplOptions.InternalCall)]
		[TypeLibFunc(TypeLibFuncFlags.FHidden | TypeLibFuncFlags.FNonBrowsable)]
		[DispId(-5013)]
		[return: MarshalAs(UnmanagedType.BStr)]
		public virtual extern string get_accDefaultAction([In] [Optional] [MarshalAs(UnmanagedType.Struct)] object varChild);

		[MethodImpl(MethodImplOptions.InternalCall)]
		[TypeLibFunc(TypeLibFuncFlags.FHidden | TypeLibFuncFlags.FNonBrowsable)]
		[DispId(-5014)]
		public virtual extern void accSelect([In] int flagsSelect, [In] [Optional] [MarshalAs(UnmanagedType.Struct)] object varChild);

		/// <summary>
		/// Reports the bounding box through four out parameters, left, top, width and height,
		/// instead of a return value.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(-5015)]
		[TypeLibFunc(TypeLibFuncFlags.FHidden | TypeLibFuncFlags.FNonBrowsable)]
		public virtual extern void accLocation(out int pxLeft, out int pyTop, out int pcxWidth, out int pcyHeight, [In] [Optional] [MarshalAs(UnmanagedType.Struct)] object varChild);

		[MethodImpl(MethodImplOptions.InternalCall)]
		[TypeLibFunc(TypeLibFuncFlags.FHidden | TypeLibFuncFlags.FNonBrowsable)]
		[DispId(-5016)]
		[return: MarshalAs(UnmanagedType.Struct)]
		public virtual extern object accNavigate([In] int navDir, [In] [Optional] [MarshalAs(UnmanagedType.Struct)] object varStart);

		/// <summary>
		/// Takes a point and returns a VARIANT that may hold a child id or another object, so the
		/// caller has to test its type.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[TypeLibFunc(TypeLibFuncFlags.FHidden | TypeLibFuncFlags.FNonBrowsable)]
		[DispId(-5017)]
		[return: MarshalAs(UnmanagedType.Struct)]
		public virtual extern object accHitTest([In] int xLeft, [In] int yTop);

		[MethodImpl(MethodImplOptions.InternalCall)]
		[TypeLibFunc(TypeLibFuncFlags.FHidden | TypeLibFuncFlags.FNonBrowsable)]
		[DispId(-5018)]
		public virtual extern void accDoDefaultAction([In] [Optional] [MarshalAs(UnmanagedType.Struct)] object varChild);

		/// <summary>
		/// The child id comes first even in this put, because both arguments are optional. The
		/// dispatch id is the same as get_accName, which makes the two a get and put pair of one
		/// property on the COM side.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(-5003)]
		[TypeLibFunc(TypeLibFuncFlags.FHidden | TypeLibFuncFlags.FNonBrowsable)]
		public virtual extern void set_accName([In] [Optional] [MarshalAs(UnmanagedType.Struct)] object varChild, [In] [Optional] [MarshalAs(UnmanagedType.BStr)] string pszName);

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(-5004)]
		[TypeLibFunc(TypeLibFuncFlags.FHidden | TypeLibFuncFlags.FNonBrowsable)]
		public virtual extern void set_accValue([In] [Optional] [MarshalAs(UnmanagedType.Struct)] object varChild, [In] [Optional] [MarshalAs(UnmanagedType.BStr)] string pszValue);

		/// <summary>
		/// These visible methods use the same dispatch ids as the members with the same names on
		/// the option group and page break classes.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(2151)]
		public virtual extern void SizeToFit();

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(2018)]
		public virtual extern void Requery();

		/// <summary>
		/// FHidden only hides Goto from type-library browsers, and it can still be called.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(2023)]
		[TypeLibFunc(TypeLibFuncFlags.FHidden)]
		public virtual extern void Goto();

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(2022)]
		public virtual extern void SetFocus();

		/// <summary>
		/// Sends an expression string with an argument array passed by ref, so the callee may
		/// replace the array the caller holds. The result comes back as a VARIANT.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[TypeLibFunc(TypeLibFuncFlags.FHidden)]
		[DispId(-5)]
		[return: MarshalAs(UnmanagedType.Struct)]
		public virtual extern object _Evaluate([In] [MarshalAs(UnmanagedType.BStr)] string bstrExpr, [In] ref object[] ppsa);

		/// <summary>
		/// Only Left is required. Top, Width and Height are optional VARIANTs, and an omitted one
		/// is passed from C# as Type.Missing rather than null.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(2328)]
		public virtual extern void Move([In] [MarshalAs(UnmanagedType.Struct)] object Left, [In] [Optional] [MarshalAs(UnmanagedType.Struct)] object Top, [In] [Optional] [MarshalAs(UnmanagedType.Struct)] object Width, [In] [Optional] [MarshalAs(UnmanagedType.Struct)] object Height);
	}
}
