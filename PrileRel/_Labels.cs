/*
 * COM interface of the label collection: Add makes a Label from a feature and an optional key,
 * Remove takes a VARIANT, and GetEnumerator feeds foreach. Because it is dual, its members fill
 * vtable slots in the order declared, so that order must match the server.
 */
using System;
using System.Runtime.InteropServices;
using System.Runtime.CompilerServices;
using System.Collections;

using FMEOBJECTSLib;
using VBA;
using LannezaDrawP;

namespace PrileRel
{
    [ComImport, Guid("984EC489-AA2F-4914-9ECD-3D2CE9FF7187"), TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable)]
    public interface _Labels : IEnumerable
    {
        [DispId(1610809345)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        Label Add([In][MarshalAs(UnmanagedType.Interface)] FMEOFeature feature, [In][Out][Optional][MarshalAs(UnmanagedType.BStr)] ref string sKey);  // args: feature: Interface, sKey: Optional|Ref->BStr

        [DispId(1610809346)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void Remove([In][Out][MarshalAs(UnmanagedType.Struct)] ref object vntIndexKey);  // args: vntIndexKey: Ref->Variant

        /// <summary>
        /// The new modifier marks that this member hides IEnumerable.GetEnumerator. The call
        /// therefore goes to the COM slot with DispId -4, and the marshaler turns the returned
        /// IEnumVARIANT into an IEnumerator.
        /// </summary>
        [DispId(-4)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=2.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        new IEnumerator GetEnumerator();
    }
}
