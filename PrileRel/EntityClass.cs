/*
 * Wraps a COM entity class with one member, RemoveAllFieldValue, which the runtime forwards to the
 * COM object under its dispatch ID with no arguments and no result.
 */
namespace PrileRel {
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    [System.Runtime.InteropServices.GuidAttribute("F995A756-9529-4D0D-B5DD-DEEB9C8D2550")]
    public class EntityClass : PrileRel._Entity, PrileRel.Entity {
        
        [System.Runtime.InteropServices.DispIdAttribute(1610809353)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void RemoveAllFieldValue();
    }
}
