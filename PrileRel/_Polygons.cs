/*
 * COM interface of the polygon collection. Add builds a Polygon from a feature and an optional
 * key, Remove takes a VARIANT by reference, and GetEnumerator lets foreach walk the items.
 */
using System;
using System.Collections.Generic;
using System.Collections;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;


namespace PrileRel 
{
    /// <summary>
    /// The interface is bound as dual by default, so its vtable follows declaration order; moving
    /// Add, Remove or GetEnumerator would call the wrong server slot.
    /// </summary>
    [Guid("CDFC0B1F-ECC0-480C-BBC8-36BC8617423B")]
    [ComImport]
    [TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable)]
    public interface _Polygons : IEnumerable
    {
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610809345)]
        Polygon Add([In, MarshalAs(UnmanagedType.Interface)] FMEOBJECTSLib.FMEOFeature feature, [Optional, In, Out, MarshalAs(UnmanagedType.BStr)] ref string sKey);
        [DispId(1610809346)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void Remove([In, Out, MarshalAs(UnmanagedType.Struct)] ref object vntIndexKey);
        [DispId(-4)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=2.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        IEnumerator GetEnumerator();
    }
}
