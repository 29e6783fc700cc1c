/*
 * Exposes a database property object from the desktop database application to managed code as a
 * COM interface derived from DAO.Property. Every member has no managed body: the runtime forwards
 * each call to the underlying COM object, using the member's dispatch id.
 */
namespace Access {
    using System.Reflection;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    using System;

    /// <summary>
    /// Makes Value the default member, matching its DispId of 0, so late-bound callers that read
    /// the object itself get its value.
    /// </summary>
    [DefaultMember("Value")]
    [Guid("331FDD00-CF31-11CD-8701-00AA003F0F07")]
    [ComImport]
    [TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable)]
    public interface _AccessProperty : DAO.Property {
        [DispId(10)]
        DAO.Properties Properties { [return: MarshalAs(UnmanagedType.Interface)] [MethodImpl(MethodImplOptions.InternalCall)] [DispId(10)] get; }
        /// <summary>
        /// Marshaled as a VARIANT, so Value can carry any data type.
        /// </summary>
        [DispId(0)]
        object Value { [return: MarshalAs(UnmanagedType.Struct)] [MethodImpl(MethodImplOptions.InternalCall)] [DispId(0)] get; [param: In, MarshalAs(UnmanagedType.Struct)] [MethodImpl(MethodImplOptions.InternalCall)] [DispId(0)] set; }
        [DispId(0x60030002)]
        string Name { [return: MarshalAs(UnmanagedType.BStr)] [MethodImpl(MethodImplOptions.InternalCall)] [DispId(0x60030002)] get; [param: In, MarshalAs(UnmanagedType.BStr)] [MethodImpl(MethodImplOptions.InternalCall)] [DispId(0x60030002)] set; }
        [DispId(0x60030004)]
        short Type { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(0x60030004)] get; [MethodImpl(MethodImplOptions.InternalCall)] [DispId(0x60030004)] [param: In] set; }
        [DispId(0x60030006)]
        bool Inherited { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(0x60030006)] get; }
        [DispId(0x7d5)]
        Application Application { [return: MarshalAs(UnmanagedType.Interface)] [MethodImpl(MethodImplOptions.InternalCall)] [DispId(0x7d5)] get; }
        /// <summary>
        /// Comes back as a bare IDispatch and is typed as object, so callers must cast it or use
        /// late binding to reach its members.
        /// </summary>
        [DispId(0x827)]
        object Parent { [return: MarshalAs(UnmanagedType.IDispatch)] [MethodImpl(MethodImplOptions.InternalCall)] [DispId(0x827)] get; }
        [DispId(0x830)]
        short Category { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(0x830)] get; }
    }
}
