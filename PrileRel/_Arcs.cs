/*
 * Declares the dual COM interface of an arc collection. Add takes an FMEOFeature and an optional
 * key and returns an Arc, Remove takes an index or key, and GetEnumerator lets foreach walk the
 * items.
 */
using System;
using System.Runtime.InteropServices;
using System.Collections;
using VBA;
using FMEOBJECTSLib;
namespace PrileRel
{
	[TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable)]
	[Guid("0907c1db-5f60-41d2-afde-9441cad8de19")]
	[ComImport]
	public interface _Arcs : IEnumerable
	{
		[DispId(1610809345)]
		[return: MarshalAs(UnmanagedType.Interface)]
		Arc Add([In][MarshalAs(UnmanagedType.Interface)] FMEOFeature feature, [In][Out][Optional][MarshalAs(UnmanagedType.BStr)] ref string sKey);

		/// <summary>
		/// vntIndexKey is marshaled as a VARIANT, so either a number or a string can be passed.
		/// </summary>
		[DispId(1610809346)]
		void Remove([In][Out][MarshalAs(UnmanagedType.Struct)] ref object vntIndexKey);

		/// <summary>
		/// DispId -4 is the standard COM new-enum id. The custom marshaler turns the native
		/// IEnumVARIANT into an IEnumerator, which is what lets foreach work.
		/// </summary>
		[TypeLibFunc(TypeLibFuncFlags.FHidden)]
		[DispId(-4)]
		[return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=2.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
		new IEnumerator GetEnumerator();
	}
}
