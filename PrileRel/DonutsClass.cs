/*
 * Declares a managed wrapper for a registered COM collection class, so .NET code can add, remove
 * and enumerate items of that class. Every member is an extern InternalCall with no managed body,
 * so each call passes through the runtime's COM interop to the registered component, and the
 * DispId on each member picks the target method. Add hands over an FMEOFeature and gets back a
 * Donut interface. GetEnumerator turns the component's enumerator into a managed IEnumerator
 * through its custom marshaler.
 */
namespace PrileRel {
    
    using System;
    using System.Collections;
    using System.Runtime.InteropServices;
    
    
    /// <summary>
    /// COM collection class. Implementing IEnumerable lets C# foreach reach GetEnumerator directly.
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.GuidAttribute("A6113DF3-3F24-4D6E-9F28-CF7ED6F6BB02")]
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    public class DonutsClass : _Donuts, Donuts, System.Collections.IEnumerable {
        
        /// <summary>
        /// Returns the Donut created from feature, and sKey may come back changed.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610809345)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        public virtual extern Donut Add(
                    [System.Runtime.InteropServices.InAttribute()]
                    [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
                    FMEOBJECTSLib.FMEOFeature feature, 
                    [System.Runtime.InteropServices.InAttribute()]
                    [System.Runtime.InteropServices.OutAttribute()]
                    [System.Runtime.InteropServices.OptionalAttribute()]
                    [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
                    ref string sKey);
        
        /// <summary>
        /// vntIndexKey is marshaled as a VARIANT, so the type of the boxed object the caller passes
        /// decides the variant type the component receives. Because the argument is passed by ref
        /// with In and Out, the component can write a new value back into the caller's variable.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610809346)]
        public virtual extern void Remove(
                    [System.Runtime.InteropServices.InAttribute()]
                    [System.Runtime.InteropServices.OutAttribute()]
                    [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)]
                    ref object vntIndexKey);
        
        /// <summary>
        /// The DispId must stay -4 with the same custom marshaler, or both COM For Each and C#
        /// foreach stop enumerating.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(64)))]
        [System.Runtime.InteropServices.DispIdAttribute(-4)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMa" +
            "rshalers, Version=2.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        public virtual extern System.Collections.IEnumerator GetEnumerator();
    }
}
