/*
 * Binds a managed class to the host's page break COM object so that .NET code can create it
 * through COM interop. It exposes only sizing, expression evaluation and moving, each as an extern
 * stub dispatched by its DispId.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace Access
{
	[ComImport]
	[ComSourceInterfaces("Access._PageBreakEvents\0\0")]
	[ClassInterface(ClassInterfaceType.None)]
	[Guid("3B06E95F-E47C-11CD-8701-00AA003F0F07")]
	[TypeLibType(TypeLibTypeFlags.FCanCreate | TypeLibTypeFlags.FControl)]
	public class PageBreakClass : _PageBreak, PageBreak, _PageBreakEvents_Event
	{
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(2151)]
		public virtual extern void SizeToFit();

		[MethodImpl(MethodImplOptions.InternalCall)]
		[TypeLibFunc(TypeLibFuncFlags.FHidden)]
		[DispId(-5)]
		[return: MarshalAs(UnmanagedType.Struct)]
		public virtual extern object _Evaluate([In] [MarshalAs(UnmanagedType.BStr)] string bstrExpr, [In] ref object[] ppsa);

		/// <summary>
		/// Only Left is required. The other three are optional VARIANTs.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(2328)]
		public virtual extern void Move([In] [MarshalAs(UnmanagedType.Struct)] object Left, [In] [Optional] [MarshalAs(UnmanagedType.Struct)] object Top, [In] [Optional] [MarshalAs(UnmanagedType.Struct)] object Width, [In] [Optional] [MarshalAs(UnmanagedType.Struct)] object Height);
	}
}
