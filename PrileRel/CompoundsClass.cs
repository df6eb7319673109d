/*
 * Wraps a COM collection of Compound items. The runtime creates the COM object from the class Guid
 * and each extern member forwards to it: Add builds an item from a feature, Remove takes one out
 * and GetEnumerator feeds foreach.
 */
using System;
using System.Runtime.InteropServices;
using System.Runtime.CompilerServices;
using VBA;
using LannezaDrawP;
using FMEOBJECTSLib;
using System.Collections;

namespace PrileRel {
[ ComImport ]
[ ClassInterface(ClassInterfaceType.None) ]
[ Guid("824EECE5-116E-4777-9A9A-783EAF671AD8") ]
public class CompoundsClass : _Compounds, Compounds, IEnumerable {
  [ MethodImpl(MethodImplOptions.InternalCall) ]
  [ DispId(1610809345) ]
  [return: MarshalAs(UnmanagedType.Interface)]
  public virtual extern Compound Add([MarshalAs(UnmanagedType.Interface)] FMEOFeature feature, [Optional, MarshalAs(UnmanagedType.BStr)] ref string sKey);
  
  [ MethodImpl(MethodImplOptions.InternalCall) ]
  [ DispId(1610809346) ]
  public virtual extern void Remove([MarshalAs(UnmanagedType.Struct)] ref object vntIndexKey);
  
  /// <summary>
  /// The hidden DispId -4 is the COM new-enumerator member, and the marshaler named by the assembly
  /// string turns its IEnumVARIANT into an IEnumerator.
  /// </summary>
  [ MethodImpl(MethodImplOptions.InternalCall) ]
  [TypeLibFunc(TypeLibFuncFlags.FHidden)]
  [ DispId(-4) ]
  [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=2.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
  public virtual extern IEnumerator GetEnumerator();
}
}
