/*
 * Declares the COM collection interface for ellipse objects. Add passes an FMEOFeature with an
 * optional by-ref string key and returns an Ellipse. Remove takes an index or key as a VARIANT,
 * and GetEnumerator lets foreach walk the items.
 */
namespace PrileRel
{
    using System;
    using System.Collections;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ComImport, Guid("0A7063C2-6D23-47FD-BEDB-F3C9704DBB5D"), TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable)]
    public interface _Ellipses : IEnumerable
    {
        [DispId(0x60040001), MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        Ellipse Add([In, MarshalAs(UnmanagedType.Interface)] FMEOBJECTSLib.FMEOFeature feature, [In, Out, Optional, MarshalAs(UnmanagedType.BStr)] ref string sKey);
        [DispId(0x60040002), MethodImpl(MethodImplOptions.InternalCall)]
        void Remove([In, Out, MarshalAs(UnmanagedType.Struct)] ref object vntIndexKey);
        /// <summary>
        /// DispId -4 is the standard COM enumerator id. The custom marshaler wraps the COM
        /// IEnumVARIANT as a managed IEnumerator.
        /// </summary>
        [DispId(-4), TypeLibFunc(TypeLibFuncFlags.FHidden), MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=2.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        IEnumerator GetEnumerator();
    }
}
