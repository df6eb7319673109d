/*
 * Pairs a VBA Collection of points with an int RoadStruct code, laid out sequentially for COM
 * marshaling.
 */
namespace PrileRel
{
    using System;
    using System.Runtime.InteropServices;
    using VBA;

    [Guid("A8803EC8-05F9-4A72-B857-27F8EAC29B2A"), StructLayout(LayoutKind.Sequential, Pack=4)]
    public struct StructShowRoadInfo
    {
        [MarshalAs(UnmanagedType.Interface)]
        public Collection Points;
        public int RoadStruct;
    }
}
