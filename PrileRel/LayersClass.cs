/*
 * Wraps the COM layer collection: the runtime creates the object from the class Guid and the
 * extern members forward to it. Unlike the feature-based collections, Add makes a layer from
 * nothing but an optional key. AddAfter and AddBefore take a layer with its key plus an IndexKey
 * VARIANT.
 */
namespace PrileRel
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    using VBA;

    [ClassInterface(ClassInterfaceType.None), ComImport, Guid("3D849411-46EF-481D-BC13-12714D7BD1C2")]
    public class LayersClass : _Layers, Layers, System.Collections.IEnumerable
    {
        [DispId(0x60030002), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern Layer Add([In, Out, Optional, MarshalAs(UnmanagedType.BStr)] ref string sKey);
        /// <summary>
        /// IndexKey is passed by value as a VARIANT, so the server cannot write back to the
        /// caller's variable, unlike the ref key in Remove.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60030003)]
        public virtual extern void AddAfter([In, MarshalAs(UnmanagedType.Interface)] Layer Layer1, [In, MarshalAs(UnmanagedType.BStr)] string sKey1, [In, MarshalAs(UnmanagedType.Struct)] object IndexKey);
        [DispId(0x60030004), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void AddBefore([In, MarshalAs(UnmanagedType.Interface)] Layer Layer1, [In, MarshalAs(UnmanagedType.BStr)] string sKey1, [MarshalAs(UnmanagedType.Struct), In] object IndexKey);
        /// <summary>
        /// Remove returns a bool from the server, and callers that leave out DeleteContent pass
        /// false.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60030005)]
        public virtual extern bool Remove([In, Out, MarshalAs(UnmanagedType.Struct)] ref object vntIndexKey, [In] bool DeleteContent = false);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), TypeLibFunc(TypeLibFuncFlags.FHidden), DispId(-4)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=2.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        public virtual extern System.Collections.IEnumerator GetEnumerator();
    }
}
