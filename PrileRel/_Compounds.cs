/*
 * COM interface of the compound collection, through which CompoundsClass calls reach the server.
 * As a ComImport interface with no InterfaceType it is bound as dual. Its members therefore take
 * vtable slots in the order declared and must not be reordered.
 */
namespace PrileRel
{
    using System;
    using System.Collections;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    using LannezaDrawP;
    using VBA;

    /// <summary>
    /// 4304 is FHidden, FDual, FNonExtensible and FDispatchable together, which are the same flags
    /// the other interfaces here name outright.
    /// </summary>
    [TypeLibType(((short)(4304)))]
    [Guid("82732703-106E-46A9-82AB-BAE11EDE2AAE")]
    [ComImport()]
    public interface _Compounds : IEnumerable
    {
        
        [DispId(1610809345)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        Compound Add(
                        [In, MarshalAs(UnmanagedType.Interface)] FMEOBJECTSLib.FMEOFeature feature, 
                        [In, Out, Optional, MarshalAs(UnmanagedType.BStr)] ref string sKey);
        
        [DispId(1610809346)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void Remove([In, Out, MarshalAs(UnmanagedType.Struct)] ref object vntIndexKey);
        
        /// <summary>
        /// TypeLibFunc 64 is FHidden, and DispId -4 is the new-enumerator slot.
        /// </summary>
        [DispId(-4)]
        [TypeLibFunc(((short)(64)))]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=2.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        IEnumerator GetEnumerator();
    }
}
