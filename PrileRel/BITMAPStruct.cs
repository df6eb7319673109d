/*
 * Mirrors the Win32 BITMAP record so that bitmap details can pass to and from unmanaged code.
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
    /// <summary>
    /// With Pack 4 the fields sit at offsets 0, 4, 8, 12, 16, 18 and 20, which makes 24 bytes in
    /// all.
    /// </summary>
    [StructLayout(LayoutKind.Sequential, Pack = 4), Guid("6A8784AB-1517-4445-928A-17E245BF9190")]
    public struct BITMAPStruct
    {
        public int bmType;
        public int bmWidth;
        public int bmHeight;
        public int bmWidthBytes;
        public short bmPlanes;
        public short bmBitsPixel;
        public int bmBits;
    }
}
