/*
 * Mirrors a native logical-palette header with sequential, 2-byte-packed layout for interop calls.
 */
namespace PrileRel
{
    using System;
    using System.Runtime.InteropServices;

    [Guid("AF6E3D91-0AF9-4DB4-AC7D-1F9C91976008"), StructLayout(LayoutKind.Sequential, Pack=2)]
    public struct LOGPALETTE
    {
        public short palVersion;
        public short palNumEntries;
        /// <summary>
        /// Marshaled inline as exactly two entries, whatever palNumEntries holds.
        /// </summary>
        [MarshalAs(UnmanagedType.ByValArray, SizeConst=2, ArraySubType=(UnmanagedType) 80)]
        public PALETTEENTRY[] palPalEntry;
    }
}
