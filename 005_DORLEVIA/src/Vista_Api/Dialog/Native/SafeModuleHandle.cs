/*
 * A SafeHandle for a loaded module that starts as IntPtr.Zero with ownsHandle false. It reports
 * itself as never invalid and releases nothing, so disposing it leaves the module loaded.
 */
using System;
using System.Runtime.InteropServices;
using Microsoft.Win32.SafeHandles;

namespace Vista_Api.Dialog.Native
{
    /// <summary>
    /// Loaded module handle
    /// </summary>
    internal class SafeModuleHandle : SafeHandle
    {
        /// <summary>
        /// Default constructor
        /// </summary>
        public SafeModuleHandle() : base(IntPtr.Zero, false)
        {
        }

        public override bool IsInvalid
        {
            get { return false; }
        }

        protected override bool ReleaseHandle()
        {
            return false;
        }
    }
}
