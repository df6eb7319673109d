#pragma warning disable 1699

namespace PrileRel
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    using System.Runtime.InteropServices.ComTypes;

    /// <summary>
    /// Class PolylinesClass
    /// </summary>
    [ComImport()]
    [ClassInterface(ClassInterfaceType.None)]
    [Guid("BED42517-3749-41D4-B145-209DEAF87037")]
    public class PolylinesClass : _Polylines, Polylines, System.Collections.IEnumerable
    {
        
        /// <summary>
        /// Function Add
        /// </summary>
        /// <param name="feature">Dim feature As FMEOFeature</param>
        /// <param name="sKey">Dim sKey As String</param>
        /// <returns>Polyline</returns>
        [DispId(1610809345)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern Polyline Add([In, MarshalAs(UnmanagedType.Interface)] FMEOBJECTSLib.FMEOFeature feature, [In, Out, Optional, MarshalAs(UnmanagedType.BStr)] ref string sKey);
        
        /// <summary>
        /// Sub Remove
        /// </summary>
        /// <param name="vntIndexKey">Dim vntIndexKey As Variant</param>
        [DispId(1610809346)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void Remove([In, Out, MarshalAs(UnmanagedType.Struct)] ref object vntIndexKey);
        
        /// <summary>
        /// Function NewEnum
        /// </summary>
        /// <returns>IUnknown</returns>
        [DispId(-4)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, Cu" +
            "stomMarshalers, Version=2.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3" +
            "a")]
        public virtual extern System.Collections.IEnumerator GetEnumerator();
    }
}
