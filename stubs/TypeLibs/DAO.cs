/*
 * Stand-in for the DAO type library, which no registry serves: only the two interfaces that the
 * Access library names, with no members, since nothing calls through them.
 */
namespace DAO
{
    public interface Property { }

    public interface Properties { }
}
