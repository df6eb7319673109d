/*
 * Mirrors the Win32 PALETTEENTRY record, which holds one palette colour as red, green and blue
 * bytes plus a flags byte.
 */
namespace PrileRel
{
    using System;
    using System.Collections;
    using System.Diagnostics.CodeAnalysis;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    using System.Runtime.InteropServices.CustomMarshalers;
    using FMEOBJECTSLib;
    using VBA;

    /// <summary>
    /// Pack 1 keeps the struct at exactly 4 bytes, in that field order.
    /// </summary>
    [Guid("3CDE0550-DDDA-455B-B679-D8EC36948CF0"), StructLayout(LayoutKind.Sequential, Pack=1)]
    public struct PALETTEENTRY
    {
        public byte peRed;
        public byte peGreen;
        public byte peBlue;
        public byte peFlags;
    }
}
