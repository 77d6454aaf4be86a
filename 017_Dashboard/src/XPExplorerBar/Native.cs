using System.Runtime.InteropServices;

namespace XPExplorerBar
{
	#region Enums

	/// <summary>
	/// Explicit offsets give four consecutive 32-bit ints, the same layout as the Win32 RECT that
	/// native calls expect.
	/// </summary>
	[StructLayout(LayoutKind.Explicit)]
	public struct RECT
	{
		[FieldOffset(0)]
		public int left;
		[FieldOffset(4)]
		public int top;
		[FieldOffset(8)]
		public int right;
		[FieldOffset(12)]
		public int bottom;
	}

	public enum WindowMessageFlags
	{
		WM_PRINT = 0x0317,
		WM_PRINTCLIENT = 0x0318
	}

	/// <summary>
	/// Bit flags meant to be combined with OR into the lParam of WM_PRINT or WM_PRINTCLIENT, e.g.
	/// PRF_CLIENT | PRF_CHILDREN = 20.
	/// </summary>
	public enum WmPrintFlags
	{
		PRF_CHECKVISIBLE = 1, // Draws the window only if it is visible.
		PRF_NONCLIENT = 2,    // Draws the nonclient area of the window.
		PRF_CLIENT = 4, // Draws the client area of the window.
		PRF_ERASEBKGND = 8, // Erases the background of the window.
		PRF_CHILDREN = 16, // Draws all visible children windows.
		PRF_OWNED = 32  // Draws all owned windows.
	}

	#endregion

	/// <summary>
	/// cbSize must be set to the size of this struct before it is passed to native code.
	/// </summary>
	[StructLayout(LayoutKind.Sequential, CharSet=CharSet.Auto)]
	public struct DLLVERSIONINFO
	{
		public int cbSize;
		public int dwMajorVersion;
		public int dwMinorVersion;
		public int dwBuildNumber;
		public int dwPlatformID;
	}	

	[StructLayout(LayoutKind.Sequential)]
	public struct POINT
	{
		public int x;
		public int y;
	}
}
