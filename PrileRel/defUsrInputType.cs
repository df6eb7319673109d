/*
 * Kinds of user input. Coord starts at 1, so the rest run from 2 to 5 and 0 names no kind.
 */
using LannezaDrawP;
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
using VBA;

namespace PrileRel {
	[Guid("7B073390-7D30-43FF-AB38-CE530C9CCC77")]
	public enum defUsrInputType {
		Coord = 1,
		ShiftValue,
		RotationAngle,
		ScaleFactor,
		OffsetValue
	}
}
