// Stand-in for Syncfusion.Windows.Forms.Tools.ProgressBarValueChangedEventArgs (Syncfusion.Tools).
using System;

namespace Syncfusion.Windows.Forms.Tools
{
    public class ProgressBarValueChangedEventArgs : EventArgs
    {
        public ProgressBarValueChangedEventArgs(int value) { Value = value; }
        public int Value { get; private set; }
    }
}
