/*
 * Declares the managed proxy for a COM collection class of `Composite` objects, whose extern
 * members the runtime forwards to the COM object.
 */
namespace PrileRel
{
    using System;
    using System.Collections;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ClassInterface(ClassInterfaceType.None), Guid("DCD62BE3-A363-4BF6-A78F-650E056AC1BA")]
    [ComImport]
    public class CompositesClass : _Composites, Composites, IEnumerable
    {
        /// <summary>
        /// `sKey` is an optional by-reference BSTR. The new item comes back as a `Composite`
        /// interface.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60060001)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern Composite Add([In, MarshalAs(UnmanagedType.Interface)] FMEOBJECTSLib.FMEOFeature feature, [MarshalAs(UnmanagedType.BStr), Optional, In, Out] ref string sKey);
        /// <summary>
        /// `vntIndexKey` is marshaled as a VARIANT, so either an index or a key can be passed.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60060002)]
        public virtual extern void Remove([MarshalAs(UnmanagedType.Struct), In, Out] ref object vntIndexKey);
        /// <summary>
        /// `DispId -4` is the standard new-enumerator ID. The custom marshaler wraps the COM
        /// enumerator as an `IEnumerator`, which makes `foreach` work.
        /// </summary>
        [TypeLibFunc(TypeLibFuncFlags.FHidden), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(-4)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=2.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        public virtual extern IEnumerator GetEnumerator();
    }
}
