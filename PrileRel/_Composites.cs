/*
 * Declares the hidden, dual COM collection interface for Composite objects, whose calls the
 * runtime dispatches to the COM object by DispId.
 */
using System.Runtime.InteropServices;

using System.Runtime.CompilerServices;
using System.Collections;
using VBA;

namespace PrileRel
{
    [ComImport, Guid("EC3CD3D9-B9F7-434B-AC81-768B5348FD1F"), TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable)]
    public interface _Composites : IEnumerable
    {
        /// <summary>
        /// The optional key is an in/out BSTR passed by ref.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), DispId(1610809345)]
        [return: MarshalAs(UnmanagedType.Interface)]
        Composite Add([In, MarshalAs(UnmanagedType.Interface)] FMEOBJECTSLib.FMEOFeature feature, [In, Out, Optional, MarshalAs(UnmanagedType.BStr)] ref string sKey);


        /// <summary>
        /// The argument is marshaled as a VARIANT, so a number or a string can be passed.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), DispId(1610809346)]
        void Remove([In, Out, MarshalAs(UnmanagedType.Struct)] ref object vntIndexKey);


        /// <summary>
        /// DispId -4 is the standard COM new-enum id. The custom marshaler wraps the COM enumerator
        /// as an IEnumerator, and new hides the inherited member.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), TypeLibFunc(TypeLibFuncFlags.FHidden), DispId(-4)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=2.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        new IEnumerator GetEnumerator();
    }
}
