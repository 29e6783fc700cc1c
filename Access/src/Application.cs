/*
 * Declares the application object and the objects the wizard reaches from it: the current
 * project's form list, DoCmd for opening and closing forms, the open Forms collection, a form and
 * its Controls. Only the members the wizard calls are declared. Controls hands out each control as
 * a plain object, so its properties are read late-bound.
 */
namespace Access
{
    using System.Reflection;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ComImport, Guid("68CCE6C0-6129-101B-AF4E-00AA003F0F07"), TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    public interface Application
    {
        /// <summary>
        /// Throws when the file is missing, is not a database, or the password does not open it.
        /// </summary>
        [DispId(2157), MethodImpl(MethodImplOptions.InternalCall)]
        void OpenCurrentDatabase([In, MarshalAs(UnmanagedType.BStr)] string filepath, [In] bool Exclusive = false, [In, MarshalAs(UnmanagedType.BStr)] string bstrPassword = "");

        [DispId(2158), MethodImpl(MethodImplOptions.InternalCall)]
        void CloseCurrentDatabase();

        [DispId(2004), MethodImpl(MethodImplOptions.InternalCall)]
        void Quit([In] AcQuitOption Option = AcQuitOption.acQuitSaveAll);

        [DispId(2172)]
        CurrentProject CurrentProject { [return: MarshalAs(UnmanagedType.Interface)] [MethodImpl(MethodImplOptions.InternalCall)] [DispId(2172)] get; }

        [DispId(2015)]
        DoCmd DoCmd { [return: MarshalAs(UnmanagedType.Interface)] [MethodImpl(MethodImplOptions.InternalCall)] [DispId(2015)] get; }

        [DispId(2006)]
        Forms Forms { [return: MarshalAs(UnmanagedType.Interface)] [MethodImpl(MethodImplOptions.InternalCall)] [DispId(2006)] get; }
    }

    [ComImport, Guid("9212BA71-3E79-11D1-98BD-006008197D41"), TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    public interface CurrentProject
    {
        /// <summary>
        /// Every form saved in the database, open or not.
        /// </summary>
        [DispId(2298)]
        AllObjects AllForms { [return: MarshalAs(UnmanagedType.Interface)] [MethodImpl(MethodImplOptions.InternalCall)] [DispId(2298)] get; }
    }

    /// <summary>
    /// Item is the default member, so AllForms(i) reads the object at index i.
    /// </summary>
    [ComImport, Guid("DC0E4C1A-9D47-11D1-98C3-006008197D41"), TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    public interface AllObjects
    {
        [DispId(0)]
        [IndexerName("Item")]
        AccessObject this[[In, MarshalAs(UnmanagedType.Struct)] object var] { [return: MarshalAs(UnmanagedType.Interface)] [MethodImpl(MethodImplOptions.InternalCall)] [DispId(0)] get; }

        [DispId(2092)]
        int Count { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(2092)] get; }
    }

    [ComImport, Guid("ABE316B5-3FF6-11D1-98BD-006008197D41"), TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    public interface AccessObject
    {
        [DispId(2017)]
        string Name { [return: MarshalAs(UnmanagedType.BStr)] [MethodImpl(MethodImplOptions.InternalCall)] [DispId(2017)] get; }
    }

    [ComImport, Guid("29B7F0E5-DE2B-11CE-A6A6-00AA003F0F07"), TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    public interface DoCmd
    {
        /// <summary>
        /// Throws when the database holds no form of that name.
        /// </summary>
        [DispId(2050), MethodImpl(MethodImplOptions.InternalCall)]
        void OpenForm([In, MarshalAs(UnmanagedType.Struct)] object FormName, [In] AcFormView View = AcFormView.acNormal);

        [DispId(2052), MethodImpl(MethodImplOptions.InternalCall)]
        void Close([In] AcObjectType ObjectType = AcObjectType.acDefault, [In, MarshalAs(UnmanagedType.Struct)] object ObjectName = null, [In] AcCloseSave Save = AcCloseSave.acSavePrompt);
    }

    /// <summary>
    /// Holds the forms that are open now; Item finds one by name.
    /// </summary>
    [ComImport, Guid("9DD4A0C5-DE2D-11CE-A6A6-00AA003F0F07"), TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    public interface Forms
    {
        [DispId(0), MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        Form Item([In, MarshalAs(UnmanagedType.Struct)] object Index);
    }

    [ComImport, Guid("9DD4A0C6-DE2D-11CE-A6A6-00AA003F0F07"), TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    public interface Form
    {
        [DispId(2097)]
        Controls Controls { [return: MarshalAs(UnmanagedType.Interface)] [MethodImpl(MethodImplOptions.InternalCall)] [DispId(2097)] get; }
    }

    /// <summary>
    /// Item is the default member and returns the control as an object, so its properties are
    /// read late-bound, the same for every kind of control.
    /// </summary>
    [ComImport, Guid("3B06E944-E47C-11CD-8701-00AA003F0F07"), TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    public interface Controls
    {
        [DispId(0)]
        [IndexerName("Item")]
        object this[[In, MarshalAs(UnmanagedType.Struct)] object Index] { [return: MarshalAs(UnmanagedType.IDispatch)] [MethodImpl(MethodImplOptions.InternalCall)] [DispId(0)] get; }

        [DispId(2092)]
        int Count { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(2092)] get; }
    }
}
