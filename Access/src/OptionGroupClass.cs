/*
 * Binds a managed class to the host's option group COM object so that .NET code can create the
 * group and script it through COM interop. Each extern stub is dispatched by its DispId to the COM
 * object, with strings marshalled as BSTRs and object arguments as VARIANTs. The hidden acc
 * members answer accessibility queries for the group or one of its children. The visible methods
 * undo, size, requery, focus and move the group. The managed class keeps no state of its own.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace Access
{
	/// <summary>
	/// ComImport makes new create the COM object registered under the Guid, and with ClassInterface
	/// None the members are reached only through the implemented interfaces. The event interface
	/// named in ComSourceInterfaces is what the event interface in the base list binds to.
	/// </summary>
	[ComImport]
	[Guid("3B06E955-E47C-11CD-8701-00AA003F0F07")]
	[ClassInterface(ClassInterfaceType.None)]
	[ComSourceInterfaces("Access._OptionGroupEvents\0\0")]
	[TypeLibType(TypeLibTypeFlags.FCanCreate | TypeLibTypeFlags.FControl)]
	public class OptionGroupClass : _OptionGroup, OptionGroup, _OptionGroupEvents_Event
	{
		/// <summary>
		/// varChild selects the element to describe. By the accessibility convention a child id of
		/// 0 is the group itself, and from C# an omitted argument is passed as Type.Missing.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(-5003)]
		[TypeLibFunc(TypeLibFuncFlags.FHidden | TypeLibFuncFlags.FNonBrowsable)]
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

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(-5006)]
		[TypeLibFunc(TypeLibFuncFlags.FHidden | TypeLibFuncFlags.FNonBrowsable)]
		[return: MarshalAs(UnmanagedType.Struct)]
		public virtual extern object get_accRole([In] [Optional] [MarshalAs(UnmanagedType.Struct)] object varChild);

		/// <summary>
		/// State returns a VARIANT rather than an int, so the boxed type has to be checked before
		/// use.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(-5007)]
		[TypeLibFunc(TypeLibFuncFlags.FHidden | TypeLibFuncFlags.FNonBrowsable)]
		[return: MarshalAs(UnmanagedType.Struct)]
		public virtual extern object get_accState([In] [Optional] [MarshalAs(UnmanagedType.Struct)] object varChild);

		[MethodImpl(MethodImplOptions.InternalCall)]
		[TypeLibFunc(TypeLibFuncFlags.FHidden | TypeLibFuncFlags.FNonBrowsable)]
		[DispId(-5008)]
		[return: MarshalAs(UnmanagedType.BStr)]
		public virtual extern string get_accHelp([In] [Optional] [MarshalAs(UnmanagedType.Struct)] object varChild);

		/// <summary>
		/// The topic number is the return value and the help file arrives through the out
		/// parameter, so one call yields both.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[TypeLibFunc(TypeLibFuncFlags.FHidden | TypeLibFuncFlags.FNonBrowsable)]
		[DispId(-5009)]
		public virtual extern int get_accHelpTopic([MarshalAs(UnmanagedType.BStr)] out string pszHelpFile, [In] [Optional] [MarshalAs(UnmanagedType.Struct)] object varChild);

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(-5010)]
		[TypeLibFunc(TypeLibFuncFlags.FHidden | TypeLibFuncFlags.FNonBrowsable)]
		[return: MarshalAs(UnmanagedType.BStr)]
		public virtual extern string get_accKeyboardShortcut([In] [Optional] [MarshalAs(UnmanagedType.Struct)] object varChild);

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(-5013)]
		[TypeLibFunc(TypeLibFuncFlags.FHidden | TypeLibFuncFlags.FNonBrowsable)]
		[return: MarshalAs(UnmanagedType.BStr)]
		public virtual extern string get_accDefaultAction([In] [Optional] [MarshalAs(UnmanagedType.Struct)] object varChild);

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(-5014)]
		[TypeLibFunc(TypeLibFuncFlags.FHidden | TypeLibFuncFlags.FNonBrowsable)]
		public virtual extern void accSelect([In] int flagsSelect, [In] [Optional] [MarshalAs(UnmanagedType.Struct)] object varChild);

		/// <summary>
		/// Writes the left, top, width and height into the four out parameters instead of returning
		/// a value.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(-5015)]
		[TypeLibFunc(TypeLibFuncFlags.FHidden | TypeLibFuncFlags.FNonBrowsable)]
		public virtual extern void accLocation(out int pxLeft, out int pyTop, out int pcxWidth, out int pcyHeight, [In] [Optional] [MarshalAs(UnmanagedType.Struct)] object varChild);

		/// <summary>
		/// navDir gives the direction and varStart the starting element. The result is a VARIANT
		/// that can hold a child id or an object.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(-5016)]
		[TypeLibFunc(TypeLibFuncFlags.FHidden | TypeLibFuncFlags.FNonBrowsable)]
		[return: MarshalAs(UnmanagedType.Struct)]
		public virtual extern object accNavigate([In] int navDir, [In] [Optional] [MarshalAs(UnmanagedType.Struct)] object varStart);

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(-5017)]
		[TypeLibFunc(TypeLibFuncFlags.FHidden | TypeLibFuncFlags.FNonBrowsable)]
		[return: MarshalAs(UnmanagedType.Struct)]
		public virtual extern object accHitTest([In] int xLeft, [In] int yTop);

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(-5018)]
		[TypeLibFunc(TypeLibFuncFlags.FHidden | TypeLibFuncFlags.FNonBrowsable)]
		public virtual extern void accDoDefaultAction([In] [Optional] [MarshalAs(UnmanagedType.Struct)] object varChild);

		/// <summary>
		/// Shares dispatch id -5003 with get_accName, so the two act as one property on the COM
		/// side. The child id is placed first because both arguments are optional.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[TypeLibFunc(TypeLibFuncFlags.FHidden | TypeLibFuncFlags.FNonBrowsable)]
		[DispId(-5003)]
		public virtual extern void set_accName([In] [Optional] [MarshalAs(UnmanagedType.Struct)] object varChild, [In] [Optional] [MarshalAs(UnmanagedType.BStr)] string pszName);

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(-5004)]
		[TypeLibFunc(TypeLibFuncFlags.FHidden | TypeLibFuncFlags.FNonBrowsable)]
		public virtual extern void set_accValue([In] [Optional] [MarshalAs(UnmanagedType.Struct)] object varChild, [In] [Optional] [MarshalAs(UnmanagedType.BStr)] string pszValue);

		/// <summary>
		/// Undo is declared on this group class but not on the option button or page break classes.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(2144)]
		public virtual extern void Undo();

		/// <summary>
		/// The dispatch ids here match the members with the same names on the option button and
		/// page break classes.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(2151)]
		public virtual extern void SizeToFit();

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(2018)]
		public virtual extern void Requery();

		/// <summary>
		/// Hidden from type-library browsers by FHidden but still callable. It takes no arguments
		/// and returns nothing.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[TypeLibFunc(TypeLibFuncFlags.FHidden)]
		[DispId(2023)]
		public virtual extern void Goto();

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(2022)]
		public virtual extern void SetFocus();

		/// <summary>
		/// The argument array is passed by ref, so the callee can swap in a different array. The
		/// result is an untyped VARIANT.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(-5)]
		[TypeLibFunc(TypeLibFuncFlags.FHidden)]
		[return: MarshalAs(UnmanagedType.Struct)]
		public virtual extern object _Evaluate([In] [MarshalAs(UnmanagedType.BStr)] string bstrExpr, [In] ref object[] ppsa);

		/// <summary>
		/// Left must always be given. Any of Top, Width or Height may be omitted by passing
		/// Type.Missing.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(2328)]
		public virtual extern void Move([In] [MarshalAs(UnmanagedType.Struct)] object Left, [In] [Optional] [MarshalAs(UnmanagedType.Struct)] object Top, [In] [Optional] [MarshalAs(UnmanagedType.Struct)] object Width, [In] [Optional] [MarshalAs(UnmanagedType.Struct)] object Height);
	}
}
