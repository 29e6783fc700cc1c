/*
 * Lets managed code create and drive three COM control classes. Each class is marked ComImport,
 * and its extern methods have no managed body, so the runtime forwards every call to the
 * underlying COM object and converts the arguments according to their MarshalAs attributes. DispId
 * values bind each method to a dispatch member, and the ids 2151, 2328 and -5 recur in all three
 * classes with the same signatures. ComSourceInterfaces names each class's event interface, so
 * managed handlers can subscribe to events the COM object raises.
 */
using System;
using System.Runtime.InteropServices;
using System.Runtime.CompilerServices;

namespace Access
{
	/// <summary>
	/// Creating an instance asks COM for the object registered under this Guid.
	/// ClassInterfaceType.None means no class interface is generated, so the members are reached
	/// only through the interfaces the class lists.
	/// </summary>
	[TypeLibType(TypeLibTypeFlags.FCanCreate | TypeLibTypeFlags.FControl)]
	[Guid("3B06E94D-E47C-11CD-8701-00AA003F0F07")]
	[ComImport]
	[ComSourceInterfaces("Access._ImageEvents\0\0")]
	[ClassInterface(ClassInterfaceType.None)]
	public class ImageClass : _Image, Image, _ImageEvents_Event
	{
		/// <summary>
		/// Takes no arguments and returns nothing, so any change happens inside the COM object and
		/// surfaces only through its properties.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[DispId(2151)]
		public virtual extern void SizeToFit();

		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[DispId(2018)]
		public virtual extern void Requery();

		/// <summary>
		/// TypeLibFunc FHidden only hides the member from browsers; managed callers can still
		/// invoke it normally.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[DispId(2023)]
		[TypeLibFunc(TypeLibFuncFlags.FHidden)]
		public virtual extern void Goto();

		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[DispId(2022)]
		public virtual extern void SetFocus();

		/// <summary>
		/// DispId -5 is the standard DISPID_EVALUATE. The expression goes out as a BSTR, and ppsa
		/// goes as a SAFEARRAY of VARIANTs by reference, so the callee may replace the array. The
		/// result returns as a VARIANT, so callers must cast it.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[TypeLibFunc(TypeLibFuncFlags.FHidden)]
		[DispId(-5)]
		[return: MarshalAs(UnmanagedType.Struct)]
		public virtual extern object _Evaluate([MarshalAs(UnmanagedType.BStr)][In] string bstrExpr, [In] ref object[] ppsa);

		/// <summary>
		/// Left is required, and the other three may be omitted. Each value travels as a VARIANT,
		/// so a caller can pass any numeric type without converting it first.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[DispId(2328)]
		public virtual extern void Move([MarshalAs(UnmanagedType.Struct)][In] object Left, [Optional][MarshalAs(UnmanagedType.Struct)][In] object Top, [Optional][MarshalAs(UnmanagedType.Struct)][In] object Width, [Optional][MarshalAs(UnmanagedType.Struct)][In] object Height);
	}

	/// <summary>
	/// Same creation and event wiring as ImageClass, under its own Guid. Beyond the shared sizing,
	/// evaluating and moving members, it adds the IAccessible property and method set.
	/// </summary>
	[TypeLibType(TypeLibTypeFlags.FCanCreate | TypeLibTypeFlags.FControl)]
	[Guid("3B06E947-E47C-11CD-8701-00AA003F0F07")]
	[ComImport]
	[ComSourceInterfaces("Access._LabelEvents\0\0")]
	[ClassInterface(ClassInterfaceType.None)]
	public class LabelClass : _Label, Label, _LabelEvents_Event
	{
		/// <summary>
		/// DispIds -5003 through -5018 are the standard IAccessible ids. varChild picks the child
		/// element, and by IAccessible convention CHILDID_SELF (0) means the control itself.
		/// SpecialName with the get_ prefix makes this a property getter.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[SpecialName]
		[TypeLibFunc(TypeLibFuncFlags.FHidden | TypeLibFuncFlags.FNonBrowsable)]
		[return: MarshalAs(UnmanagedType.BStr)]
		[DispId(-5003)]
		public virtual extern string get_accName([Optional][MarshalAs(UnmanagedType.Struct)][In] object varChild);

		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[SpecialName]
		[DispId(-5004)]
		[TypeLibFunc(TypeLibFuncFlags.FHidden | TypeLibFuncFlags.FNonBrowsable)]
		[return: MarshalAs(UnmanagedType.BStr)]
		public virtual extern string get_accValue([Optional][MarshalAs(UnmanagedType.Struct)][In] object varChild);

		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[SpecialName]
		[TypeLibFunc(TypeLibFuncFlags.FHidden | TypeLibFuncFlags.FNonBrowsable)]
		[return: MarshalAs(UnmanagedType.BStr)]
		[DispId(-5005)]
		public virtual extern string get_accDescription([Optional][MarshalAs(UnmanagedType.Struct)][In] object varChild);

		/// <summary>
		/// Returns a VARIANT rather than a string because IAccessible allows a role to be either a
		/// numeric constant or text.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[SpecialName]
		[DispId(-5006)]
		[TypeLibFunc(TypeLibFuncFlags.FHidden | TypeLibFuncFlags.FNonBrowsable)]
		[return: MarshalAs(UnmanagedType.Struct)]
		public virtual extern object get_accRole([Optional][MarshalAs(UnmanagedType.Struct)][In] object varChild);

		/// <summary>
		/// State comes back as a VARIANT, normally an integer holding combined state flags.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[SpecialName]
		[TypeLibFunc(TypeLibFuncFlags.FHidden | TypeLibFuncFlags.FNonBrowsable)]
		[DispId(-5007)]
		[return: MarshalAs(UnmanagedType.Struct)]
		public virtual extern object get_accState([Optional][MarshalAs(UnmanagedType.Struct)][In] object varChild);

		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[SpecialName]
		[DispId(-5008)]
		[TypeLibFunc(TypeLibFuncFlags.FHidden | TypeLibFuncFlags.FNonBrowsable)]
		[return: MarshalAs(UnmanagedType.BStr)]
		public virtual extern string get_accHelp([Optional][MarshalAs(UnmanagedType.Struct)][In] object varChild);

		/// <summary>
		/// Returns the help context id as the result and writes the help file path to pszHelpFile,
		/// which is always assigned because it is an out parameter.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[SpecialName]
		[DispId(-5009)]
		[TypeLibFunc(TypeLibFuncFlags.FHidden | TypeLibFuncFlags.FNonBrowsable)]
		public virtual extern int get_accHelpTopic([MarshalAs(UnmanagedType.BStr)] out string pszHelpFile, [Optional][MarshalAs(UnmanagedType.Struct)][In] object varChild);

		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[SpecialName]
		[DispId(-5010)]
		[TypeLibFunc(TypeLibFuncFlags.FHidden | TypeLibFuncFlags.FNonBrowsable)]
		[return: MarshalAs(UnmanagedType.BStr)]
		public virtual extern string get_accKeyboardShortcut([Optional][MarshalAs(UnmanagedType.Struct)][In] object varChild);

		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[SpecialName]
		[DispId(-5013)]
		[TypeLibFunc(TypeLibFuncFlags.FHidden | TypeLibFuncFlags.FNonBrowsable)]
		[return: MarshalAs(UnmanagedType.BStr)]
		public virtual extern string get_accDefaultAction([Optional][MarshalAs(UnmanagedType.Struct)][In] object varChild);

		/// <summary>
		/// flagsSelect takes IAccessible SELFLAG values, which may be OR-ed together to combine
		/// selection and focus changes.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[DispId(-5014)]
		[TypeLibFunc(TypeLibFuncFlags.FHidden | TypeLibFuncFlags.FNonBrowsable)]
		public virtual extern void accSelect([In] int flagsSelect, [Optional][MarshalAs(UnmanagedType.Struct)][In] object varChild);

		/// <summary>
		/// Writes the bounding box through four out ints in screen coordinates, as IAccessible
		/// defines. A caller can rebuild the rectangle from these, for example left 100 and width
		/// 50 give a right edge of 150.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[DispId(-5015)]
		[TypeLibFunc(TypeLibFuncFlags.FHidden | TypeLibFuncFlags.FNonBrowsable)]
		public virtual extern void accLocation(out int pxLeft, out int pyTop, out int pcxWidth, out int pcyHeight, [Optional][MarshalAs(UnmanagedType.Struct)][In] object varChild);

		/// <summary>
		/// navDir takes an IAccessible NAVDIR constant, and varStart names the element to move
		/// from. The result is a VARIANT that holds either a child id or an accessible object, so
		/// callers must test its type.
		/// </summary>
		[DispId(-5016)]
		[TypeLibFunc(TypeLibFuncFlags.FHidden | TypeLibFuncFlags.FNonBrowsable)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.Struct)]
		public virtual extern object accNavigate([In] int navDir, [Optional][MarshalAs(UnmanagedType.Struct)][In] object varStart);

		/// <summary>
		/// Takes screen coordinates, like those accLocation reports, and returns a VARIANT naming
		/// the element at that point.
		/// </summary>
		[DispId(-5017)]
		[TypeLibFunc(TypeLibFuncFlags.FHidden | TypeLibFuncFlags.FNonBrowsable)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.Struct)]
		public virtual extern object accHitTest([In] int xLeft, [In] int yTop);

		[DispId(-5018)]
		[TypeLibFunc(TypeLibFuncFlags.FHidden | TypeLibFuncFlags.FNonBrowsable)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		public virtual extern void accDoDefaultAction([Optional][MarshalAs(UnmanagedType.Struct)][In] object varChild);

		/// <summary>
		/// Shares DispId -5003 with get_accName, because a COM property's getter and setter use one
		/// dispatch id. Both parameters are optional, so omitting pszName sends an empty VARIANT
		/// slot, not a string.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[SpecialName]
		[TypeLibFunc(TypeLibFuncFlags.FHidden | TypeLibFuncFlags.FNonBrowsable)]
		[DispId(-5003)]
		public virtual extern void set_accName([Optional][MarshalAs(UnmanagedType.Struct)][In] object varChild, [Optional][MarshalAs(UnmanagedType.BStr)][In] string pszName);

		/// <summary>
		/// Pairs with get_accValue through the shared DispId -5004.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[SpecialName]
		[DispId(-5004)]
		[TypeLibFunc(TypeLibFuncFlags.FHidden | TypeLibFuncFlags.FNonBrowsable)]
		public virtual extern void set_accValue([Optional][MarshalAs(UnmanagedType.Struct)][In] object varChild, [Optional][MarshalAs(UnmanagedType.BStr)][In] string pszValue);

		/// <summary>
		/// Repeats the ImageClass member with the same DispId 2151, so a caller that dispatches by
		/// id gets the same behaviour on either control.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[DispId(2151)]
		public virtual extern void SizeToFit();

		[TypeLibFunc(TypeLibFuncFlags.FHidden)]
		[DispId(-5)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.Struct)]
		public virtual extern object _Evaluate([MarshalAs(UnmanagedType.BStr)][In] string bstrExpr, [In] ref object[] ppsa);

		[DispId(2328)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		public virtual extern void Move([MarshalAs(UnmanagedType.Struct)][In] object Left, [Optional][MarshalAs(UnmanagedType.Struct)][In] object Top, [Optional][MarshalAs(UnmanagedType.Struct)][In] object Width, [Optional][MarshalAs(UnmanagedType.Struct)][In] object Height);
	}

	/// <summary>
	/// Carries only the three members common to all these classes. Its attributes also differ from
	/// the others only in order, which has no effect.
	/// </summary>
	[ComSourceInterfaces("Access._LineEvents\0\0")]
	[ClassInterface(ClassInterfaceType.None)]
	[TypeLibType(TypeLibTypeFlags.FCanCreate | TypeLibTypeFlags.FControl)]
	[Guid("3B06E94B-E47C-11CD-8701-00AA003F0F07")]
	[ComImport]
	public class LineClass : _Line, Line, _LineEvents_Event
	{
		/// <summary>
		/// DispId 2151, as in the other two classes.
		/// </summary>
		[DispId(2151)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		public virtual extern void SizeToFit();

		/// <summary>
		/// Same marshaling as ImageClass._Evaluate: a BSTR expression, a by-ref SAFEARRAY of
		/// arguments, and a VARIANT result.
		/// </summary>
		[DispId(-5)]
		[TypeLibFunc(TypeLibFuncFlags.FHidden)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.Struct)]
		public virtual extern object _Evaluate([MarshalAs(UnmanagedType.BStr)][In] string bstrExpr, [In] ref object[] ppsa);

		/// <summary>
		/// DispId 2328 with Top, Width and Height optional, matching Move in the other classes.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[DispId(2328)]
		public virtual extern void Move([MarshalAs(UnmanagedType.Struct)][In] object Left, [Optional][MarshalAs(UnmanagedType.Struct)][In] object Top, [Optional][MarshalAs(UnmanagedType.Struct)][In] object Width, [Optional][MarshalAs(UnmanagedType.Struct)][In] object Height);
	}
}
