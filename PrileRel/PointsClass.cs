/*
 * Wraps a COM collection of Point items. Creating one makes the runtime build the COM object from
 * the class Guid, and each extern member forwards to it. Add builds an item from a feature and an
 * optional key, Remove drops one by a VARIANT, and GetEnumerator lets foreach walk the items.
 */
namespace PrileRel
{
    using System;
    using System.Collections;
    using System.Diagnostics.CodeAnalysis;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    using System.Runtime.InteropServices.CustomMarshalers;
    using FMEOBJECTSLib;
    using VBA;

    [ComImport, Guid("0F97E6D0-5CC7-4428-BCA0-74B351839BF7"), ClassInterface(ClassInterfaceType.None)]
    public class PointsClass : _Points, Points, IEnumerable
    {
        [DispId(0x60030001), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)][return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern Point Add([In, MarshalAs(UnmanagedType.Interface)] FMEOFeature feature, [In, Out, Optional, MarshalAs(UnmanagedType.BStr)] ref string sKey);
        [DispId(0x60030002), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void Remove([In, Out, MarshalAs(UnmanagedType.Struct)] ref object vntIndexKey);
        /// <summary>
        /// DispId -4 marks the hidden COM new-enumerator, and the marshaler adapts its IEnumVARIANT
        /// to IEnumerator.
        /// </summary>
        [TypeLibFunc(TypeLibFuncFlags.FHidden), DispId(-4), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)][return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalTypeRef=typeof(EnumeratorToEnumVariantMarshaler))]
        public virtual extern IEnumerator GetEnumerator();
    }
}
