using System;

namespace DORLEVIA
{
	/// <summary>
	/// Window message numbers and results the themed controls use in their WndProc.
	/// </summary>
	internal static class User32
	{
		public const int WM_PRINT = 0x0317;
		public static readonly IntPtr ONE = new IntPtr(1);
	}
}
