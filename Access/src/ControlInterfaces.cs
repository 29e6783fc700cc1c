/*
 * Declares the interfaces that the image, label, line, option button, option group and page break
 * classes list. Each class's members are reached through the class itself, so the dual interfaces
 * carry no members here. The coclass interfaces share the Guid of their default interface, and the
 * _Event interfaces are the managed event views of each control's event source.
 */
namespace Access
{
    using System.Runtime.InteropServices;

    [ComImport, Guid("3B06E94E-E47C-11CD-8701-00AA003F0F07"), TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    public interface _Image { }

    [ComImport, Guid("3B06E94E-E47C-11CD-8701-00AA003F0F07")]
    public interface Image : _Image { }

    [ComVisible(false), TypeLibType(TypeLibTypeFlags.FHidden)]
    public interface _ImageEvents_Event { }

    [ComImport, Guid("3B06E948-E47C-11CD-8701-00AA003F0F07"), TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    public interface _Label { }

    [ComImport, Guid("3B06E948-E47C-11CD-8701-00AA003F0F07")]
    public interface Label : _Label { }

    [ComVisible(false), TypeLibType(TypeLibTypeFlags.FHidden)]
    public interface _LabelEvents_Event { }

    [ComImport, Guid("3B06E94C-E47C-11CD-8701-00AA003F0F07"), TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    public interface _Line { }

    [ComImport, Guid("3B06E94C-E47C-11CD-8701-00AA003F0F07")]
    public interface Line : _Line { }

    [ComVisible(false), TypeLibType(TypeLibTypeFlags.FHidden)]
    public interface _LineEvents_Event { }

    [ComImport, Guid("3B06E952-E47C-11CD-8701-00AA003F0F07"), TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    public interface _OptionButton { }

    [ComImport, Guid("3B06E952-E47C-11CD-8701-00AA003F0F07")]
    public interface OptionButton : _OptionButton { }

    [ComVisible(false), TypeLibType(TypeLibTypeFlags.FHidden)]
    public interface _OptionButtonEvents_Event { }

    [ComImport, Guid("3B06E956-E47C-11CD-8701-00AA003F0F07"), TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    public interface _OptionGroup { }

    [ComImport, Guid("3B06E956-E47C-11CD-8701-00AA003F0F07")]
    public interface OptionGroup : _OptionGroup { }

    [ComVisible(false), TypeLibType(TypeLibTypeFlags.FHidden)]
    public interface _OptionGroupEvents_Event { }

    [ComImport, Guid("3B06E960-E47C-11CD-8701-00AA003F0F07")]
    public interface PageBreak : _PageBreak { }

    [ComVisible(false), TypeLibType(TypeLibTypeFlags.FHidden)]
    public interface _PageBreakEvents_Event { }
}
