// Stand-in for the VBA type library, which can't be had here: the Collection type that PrileRel's
// members take.
namespace VBA
{
    public interface Collection { }
}
