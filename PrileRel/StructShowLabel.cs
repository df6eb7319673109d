/*
 * Pairs a base point with the string shown there, in a sequential layout with 4-byte packing for
 * COM.
 */
namespace PrileRel
{
    using LannezaDrawP;
    using System;
    using System.Runtime.InteropServices;

    [Guid("911FEBCF-C623-44CE-B7BA-560D0166D150"), StructLayout(LayoutKind.Sequential, Pack=4)]
    public struct StructShowLabel
    {
        public POINTAPI BasePoint;
        [MarshalAs(UnmanagedType.BStr)]
        public string ShowString;
    }
}
