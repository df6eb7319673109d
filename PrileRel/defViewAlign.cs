/*
 * View alignment choices. AlignLeftTop is 1 and AlignCenter is 2, so 0 names none.
 */
using LannezaDrawP;
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
using VBA;

namespace PrileRel {
	[Guid("10184182-C7BE-4A1C-9313-68434C4E2DB8")]
	public enum defViewAlign {
		AlignLeftTop = 1,
		AlignCenter
	}
}
