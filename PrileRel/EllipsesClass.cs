/*
 * Wraps a COM collection of Ellipse objects. Add sends an FMEOBJECTSLib feature and an optional
 * BSTR key and returns an Ellipse interface, Remove takes an index or key wrapped in a VARIANT,
 * and foreach walks the items through GetEnumerator.
 */
namespace PrileRel {
    using System.Collections;
    using System.Runtime.InteropServices.CustomMarshalers;
    
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    [System.Runtime.InteropServices.GuidAttribute("1A86D579-397D-4C9B-9662-71089B6300BD")]
    public class EllipsesClass : PrileRel._Ellipses, PrileRel.Ellipses, IEnumerable {
        
        [System.Runtime.InteropServices.DispIdAttribute(1610809345)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
        public virtual extern PrileRel.Ellipse Add([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] FMEOBJECTSLib.FMEOFeature feature, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] ref string sKey);
        
        /// <summary>
        /// vntIndexKey is marshaled as a VARIANT, so the caller picks its type, such as int or
        /// string; because the parameter is ref, the caller's object may be changed.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610809346)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void Remove([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] ref object vntIndexKey);
        
        /// <summary>
        /// DispId -4 is the standard dispatch ID for a new enumerator, and TypeLibFunc 64 marks the
        /// member hidden. The custom marshaler wraps the COM IEnumVARIANT as a .NET IEnumerator,
        /// which lets foreach over this IEnumerable reach the COM items.
        /// </summary>
        [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(64)))]
        [System.Runtime.InteropServices.DispIdAttribute(-4)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalTypeRef=typeof(EnumeratorToEnumVariantMarshaler))]
        public virtual extern System.Collections.IEnumerator GetEnumerator();
    }
}
