/*
 * Lets callers create ThemeClass with new Theme() through this COM interface type.
 */
namespace PrileRel
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    using VBA;

    [ComImport, Guid("87357335-EA4B-475B-9934-E40D41350DD5"), CoClass(typeof(ThemeClass))]
    public interface Theme : _Theme
    {
    }
}
