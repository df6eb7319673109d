/*
 * Declares the managed side of a dual COM collection interface that adds Donut objects from FME
 * features, removes them by index or key, and enumerates them through foreach.
 */
namespace PrileRel {
    using System;
    using System.Runtime.InteropServices;
    using System.Collections;
    
    /// <summary>
    /// TypeLibType 256 is the OLE-automation flag. Inheriting IEnumerable lets foreach call
    /// GetEnumerator on this interface.
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.GuidAttribute("B2B90064-C873-451A-8F46-87487CCE5B79")]
    [System.Runtime.InteropServices.InterfaceTypeAttribute(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsDual)]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(((short)(256)))]
    public interface _Donuts : System.Collections.IEnumerable {
        
        /// <summary>
        /// feature goes in as an interface pointer and the result is returned as a PrileRel.Donut
        /// interface pointer. sKey is an optional BSTR passed in/out by reference.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610809345)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        PrileRel.Donut Add(
                    [System.Runtime.InteropServices.InAttribute()]
                    [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
                    FMEOBJECTSLib.FMEOFeature feature, 
                    [System.Runtime.InteropServices.InAttribute()]
                    [System.Runtime.InteropServices.OutAttribute()]
                    [System.Runtime.InteropServices.OptionalAttribute()]
                    [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
                    ref string sKey);
        
        /// <summary>
        /// vntIndexKey is marshaled as a VARIANT, so a single parameter can carry either a number
        /// or a string.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610809346)]
        void Remove(
                    [System.Runtime.InteropServices.InAttribute()]
                    [System.Runtime.InteropServices.OutAttribute()]
                    [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)]
                    ref object vntIndexKey);
        
        /// <summary>
        /// DispId -4 is DISPID_NEWENUM, and TypeLibFunc 64 marks the member hidden. The custom
        /// marshaler wraps the COM IEnumVARIANT as a .NET IEnumerator. The new modifier hides
        /// IEnumerable's GetEnumerator with this COM-backed declaration.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(-4)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(64)))]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMa" +
            "rshalers, Version=2.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        new System.Collections.IEnumerator GetEnumerator();
    }
}
