/*
 * Lets callers write new Process() to create the COM ProcessClass object through this interface
 * type.
 */
namespace PrileRel
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    using VBA;

    [Guid("B11B5472-668C-459B-853B-DFF73DF42ACD"), CoClass(typeof(ProcessClass)), ComImport]
    public interface Process : _Process
    {
    }
}
