// Stand-in for the Microsoft Scripting Runtime type library, which can't be had here: the type
// that PrileRel's members take.
namespace Scripting
{
    public interface TextStream { }
}
