/*
 * Holds one cluster record, laid out for exchange with COM: an int Id, a center point, a
 * DoubleRECT boundary and a VBA.Collection of child points.
 */
namespace PrileRel {
    /// <summary>
    /// Sequential layout with Pack=4 keeps declaration order and aligns the doubles on 4 bytes, so
    /// Id sits at offset 0 and CenterX at offset 4 rather than 8.
    /// </summary>
    [System.Runtime.InteropServices.StructLayoutAttribute(System.Runtime.InteropServices.LayoutKind.Sequential, Pack=4)]
    [System.Runtime.InteropServices.GuidAttribute("E6FD4014-476F-4EFA-BEE8-C19FC7E6217E")]
    public struct GeomCluster {
        
        public int Id;
        
        public double CenterX;
        
        public double CenterY;
        
        public LannezaDrawP.DoubleRECT Boundary;
        
        [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
        public VBA.Collection ChildPoints;
    }
}
