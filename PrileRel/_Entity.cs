/*
 * Declares a hidden COM dual interface with a single argument-less method, RemoveAllFieldValue,
 * which the runtime forwards to the COM object.
 */
namespace PrileRel
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ComImport, Guid("40208950-3CC5-44D6-9E31-79484D00DB63"), TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable)]
    public interface _Entity
    {
        [DispId(0x60040009), MethodImpl(MethodImplOptions.InternalCall)]
        void RemoveAllFieldValue();
    }
}
