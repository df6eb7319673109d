/*
 * Wraps a native COM collection of polygon objects. Add turns an FME feature and an optional key
 * into a Polygon interface, Remove takes an index or key, and foreach works through the bridged
 * COM enumerator.
 */
namespace PrileRel
{
	using System;
	using System.Runtime.InteropServices;
	using System.Collections;
	using System.Runtime.CompilerServices;
	using LannezaDrawP;

	[Guid("C506970B-CF82-4009-A544-4C6154962E40")]
	[ClassInterface(ClassInterfaceType.None)]
	[ComImport]
	public class PolygonsClass : _Polygons, Polygons, IEnumerable
	{
		[DispId(1610809345)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.Interface)]
		public virtual extern Polygon Add([MarshalAs(UnmanagedType.Interface), In] FMEOBJECTSLib.FMEOFeature feature, [In, Out, MarshalAs(UnmanagedType.BStr), Optional] ref string sKey);
		[DispId(1610809346)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void Remove([MarshalAs(UnmanagedType.Struct), In, Out] ref object vntIndexKey);
		[DispId(-4)]
		[TypeLibFunc(TypeLibFuncFlags.FHidden)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=2.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
		public virtual extern IEnumerator GetEnumerator();
	}
}
