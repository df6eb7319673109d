/*
 * COM interface of the point collection that PointsClass implements: Add turns a feature into a
 * Point, Remove takes a VARIANT, and GetEnumerator feeds foreach. A ComImport interface with no
 * InterfaceType is dual, so members fill vtable slots in declaration order and must stay in the
 * server's order.
 */
namespace PrileRel {
  using System;
  using System.Runtime.InteropServices;
  using System.Runtime.CompilerServices;
  using System.Collections;
  using VBA;
  using LannezaDrawP;
  using FMEOBJECTSLib;

  [ComImport]
  [TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable)]
  [Guid("6D8AEB41-3037-4128-A292-F21C50371E56")]
  public interface _Points : IEnumerable {
    [MethodImpl(MethodImplOptions.InternalCall)]
    [DispId(1610809345)]
    [return: MarshalAs(UnmanagedType.Interface)]
    Point Add([In, MarshalAs(UnmanagedType.Interface)] FMEOFeature feature, [Optional, In, Out, MarshalAs(UnmanagedType.BStr)] ref string sKey);

    [MethodImpl(MethodImplOptions.InternalCall)]
    [DispId(1610809346)]
    void Remove([In, Out, MarshalAs(UnmanagedType.Struct)] ref object vntIndexKey);

    /// <summary>
    /// It hides IEnumerable.GetEnumerator without the new modifier and reaches the DispId -4
    /// enumerator.
    /// </summary>
    [TypeLibFunc(TypeLibFuncFlags.FHidden)]
    [DispId(-4)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=2.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
    IEnumerator GetEnumerator();
  }
}
