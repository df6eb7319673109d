/*
 * Lets callers create ThemesClass with new Themes() and iterate it with foreach through
 * IEnumerable.
 */
namespace PrileRel
{
    using System.Collections;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    using VBA;

    [ComImport, Guid("531F6C86-3BE7-4CD3-92B8-222520A8C003"), CoClass(typeof(ThemesClass))]
    public interface Themes : _Themes, IEnumerable
    {
    }
}
