// Stand-in for the VBA type library's Collection class (the VBA runtime is not to be had here).
// A declaration only: the wrappers name it in their signatures and nothing calls its members.
namespace VBA
{
    public interface Collection
    {
    }
}
