/*
 * Dual COM interface of the layer collection, with members that add, place, remove and enumerate
 * layers. Calls can bind by vtable slot in declaration order or by DispId through IDispatch, so
 * both the order and the ids must match the server.
 */
using System;
using System.Collections;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace PrileRel
{
    [ComImport, Guid("9758CDFE-5ED8-4041-ACA3-5EA7711AEA21"), InterfaceType(ComInterfaceType.InterfaceIsDual),
	 TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable)]
    public interface _Layers : IEnumerable
    {
        [DispId(0x60030002)]
        [return: MarshalAs(UnmanagedType.Interface)]
        Layer Add([In, Out, Optional, MarshalAs(UnmanagedType.BStr)] ref string sKey);
        [DispId(0x60030003)]
        void AddAfter([In, MarshalAs(UnmanagedType.Interface)] Layer Layer1, [In, MarshalAs(UnmanagedType.BStr)] string sKey1, [In, MarshalAs(UnmanagedType.Struct)] object IndexKey);
        [DispId(0x60030004)]
        void AddBefore([In, MarshalAs(UnmanagedType.Interface)] Layer Layer1, [In, MarshalAs(UnmanagedType.BStr)] string sKey1, [In, MarshalAs(UnmanagedType.Struct)] object IndexKey);
        /// <summary>
        /// DeleteContent is passed as false when it is left out, and the bool result comes back
        /// from the server.
        /// </summary>
        [DispId(0x60030005)]
        bool Remove([In, Out, MarshalAs(UnmanagedType.Struct)] ref object vntIndexKey, [In] bool DeleteContent = false);
        /// <summary>
        /// Hides IEnumerable.GetEnumerator with new, so foreach reaches the hidden DispId -4
        /// enumerator through the custom marshaler.
        /// </summary>
        [DispId(-4), TypeLibFunc(TypeLibFuncFlags.FHidden)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=2.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        new IEnumerator GetEnumerator();
    }
}
