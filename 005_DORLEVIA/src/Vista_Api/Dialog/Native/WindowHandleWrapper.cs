/*
 * Exposes a raw window handle through IWin32Window and returns it unchanged from Handle.
 */
using System;
using System.Windows.Forms;

namespace Vista_Api.Dialog.Native
{
	internal class WindowHandleWrapper : IWin32Window
	{
		private IntPtr _handle;

		public WindowHandleWrapper(IntPtr handle)
		{
			this._handle = handle;
		}
		
		public IntPtr Handle
		{
			get
			{
				return this._handle;
			}
		}
	}
}
