/*
 * Holds one FME feature with its length and road name, laid out sequentially with 4-byte packing
 * for COM marshaling.
 */
namespace PrileRel
{
    using FMEOBJECTSLib;
    using System;
    using System.Runtime.InteropServices;

    [StructLayout(LayoutKind.Sequential, Pack=4), Guid("98D22170-8E8C-4413-AA75-1C419B3E4023")]
    public struct StructRoadFeature
    {
        [MarshalAs(UnmanagedType.Interface)]
        public FMEOFeature feature;
        public double Length;
        [MarshalAs(UnmanagedType.BStr)]
        public string RoadName;
    }
}
