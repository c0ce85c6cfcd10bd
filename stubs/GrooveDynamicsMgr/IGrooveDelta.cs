// Stand-in for Groove's GrooveDynamicsMgr type library (not served by any registry): only the types and
// members this project's files use. GaldaNor's engines only pass an IGrooveDelta through, so it has no members.
namespace GrooveDynamicsMgr
{
    public interface IGrooveDelta
    {
    }
}
