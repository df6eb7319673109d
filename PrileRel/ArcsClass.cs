/*
 * Wraps a COM collection of Arc items. Creating an ArcsClass makes the runtime build the COM
 * object from the class Guid, and each extern member forwards to that object. Add turns a feature
 * into an Arc, Remove drops one, and foreach uses GetEnumerator.
 */
using System;
using System.Runtime.InteropServices;
using System.Runtime.InteropServices.CustomMarshalers;
using System.Runtime.CompilerServices;
using System.Collections;
using VBA;
using LannezaDrawP;
using FMEOBJECTSLib;

namespace PrileRel
{
    [ComImport]
    [ClassInterface(ClassInterfaceType.None)]
    [Guid("1596DAC5-5219-43F6-9830-376122615F48")]
    public class ArcsClass : Arcs, _Arcs, IEnumerable
    {
        // Methods
        [DispId(1610809345)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern PrileRel.Arc Add([In, MarshalAs(UnmanagedType.Interface)] FMEOFeature feature, [Optional, In, Out, MarshalAs(UnmanagedType.BStr)] ref string sKey);
        [DispId(1610809346)]
        public virtual extern void Remove([In, Out, MarshalAs(UnmanagedType.Struct)] ref object vntIndexKey);
        /// <summary>
        /// DispId -4 is the COM new-enumerator member, and the marshaler wraps the returned
        /// IEnumVARIANT as an IEnumerator.
        /// </summary>
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalTypeRef = typeof(EnumeratorToEnumVariantMarshaler))]
        [DispId(-4)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden)]
        public virtual extern IEnumerator GetEnumerator();
    }
}
