/*
 * Holds a point record with a string Id and X and Y coordinates as doubles.
 */
namespace PrileRel {
    /// <summary>
    /// Id is marshaled as a BSTR pointer, so with Pack=4 CoordX starts at offset 4 in a 32-bit
    /// process and at offset 8 in a 64-bit one.
    /// </summary>
    [System.Runtime.InteropServices.StructLayoutAttribute(System.Runtime.InteropServices.LayoutKind.Sequential, Pack=4)]
    [System.Runtime.InteropServices.GuidAttribute("5D5B6CE3-426A-4CC8-82EF-C0CD78290DDA")]
    public struct GeomPoint {
        
        [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
        public string Id;
        
        public double CoordX;
        
        public double CoordY;
    }
}
