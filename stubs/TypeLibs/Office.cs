/*
 * Stand-in for the Office type library, which no registry serves: only IAccessible, which the
 * Access control interfaces extend, with no members, since nothing calls through it.
 */
namespace Microsoft.Office.Core
{
    public interface IAccessible { }
}
