/*
 * Declares a COM-imported collection of labels. Add creates a label from a feature with an
 * optional key. Remove takes an index or key as a VARIANT. Enumeration goes through the standard
 * new-enum dispatch ID, so foreach can walk the items.
 */
namespace PrileRel
{
    using FMEOBJECTSLib;
    using LannezaDrawP;
    using System;
    using System.Collections;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    using VBA;

    [ComImport, ClassInterface(ClassInterfaceType.None), Guid("C2F5DF44-17C1-453A-AEC6-2910F490E076")]
    public class LabelsClass : _Labels, Labels, IEnumerable
    {
        /// <summary>
        /// sKey is an optional BSTR passed by ref.
        /// </summary>
        [DispId(0x60030001)][return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern Label Add([In, MarshalAs(UnmanagedType.Interface)] FMEOFeature feature, [In, Out, MarshalAs(UnmanagedType.BStr), Optional] ref string sKey);
        [DispId(0x60030002)]
        public virtual extern void Remove([In, Out, MarshalAs(UnmanagedType.Struct)] ref object vntIndexKey);
        /// <summary>
        /// Dispatch ID -4 is DISPID_NEWENUM. The custom marshaler wraps the returned IEnumVARIANT
        /// as a .NET IEnumerator.
        /// </summary>
        [DispId(-4), TypeLibFunc(TypeLibFuncFlags.FHidden), MethodImpl(MethodImplOptions.InternalCall)][return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=2.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        public virtual extern IEnumerator GetEnumerator();
    }
}
