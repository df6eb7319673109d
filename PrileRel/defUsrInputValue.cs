/*
 * Holds one value for each kind in defUsrInputType: points for Coord, ShiftValue and ScaleFactor,
 * and doubles for RotationAngle and OffsetValue.
 */
using LannezaDrawP;
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
using VBA;

namespace PrileRel {
	[Guid("00A8125B-E9E6-4BD5-9B00-20CF27C67BEF")]
	[StructLayout(LayoutKind.Sequential, Pack = 4)]
	public struct defUsrInputValue {
		public DPOINTAPI Coord;
		public DPOINTAPI ShiftValue;
		public double RotationAngle;
		public DPOINTAPI ScaleFactor;
		public double OffsetValue;
	}
}
