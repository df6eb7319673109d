/*
 * Mirrors the Win32 MSG record, with 32-bit ints for the handle and parameters; with Pack 4 it is
 * 28 bytes.
 */
using LannezaDrawP;
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
using VBA;

namespace PrileRel {
	[Guid("79EEE0A1-9307-43AB-9810-AB874C843EE4")]
	[StructLayout(LayoutKind.Sequential, Pack = 4)]
	public struct msg {
		public int hwnd;

		public int Message;

		public int wParam;

		public int lParam;

		public int time;

		public POINTAPI pt;
	}
}
