/*
 * Declares a dual COM collection interface whose only member returns an enumerator, which lets C#
 * foreach loop over the COM object's items.
 */
using System;
using System.Collections;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace PrileRel
{
    [ComImport, Guid("32F6AC92-1B11-45FA-B02F-5BFE25D93ABC"), TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable)]
    public interface _Themes : IEnumerable
    {
        /// <summary>
        /// Dispatch ID -4 is the standard COM new-enumerator ID. The custom marshaler turns the
        /// returned IEnumVARIANT into a .NET IEnumerator, and new hides the inherited method.
        /// </summary>
        [DispId(-4), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), TypeLibFunc(TypeLibFuncFlags.FHidden)][return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=2.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        new IEnumerator GetEnumerator();
    }
}
