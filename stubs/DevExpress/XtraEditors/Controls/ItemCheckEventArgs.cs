// Stand-in for DevExpress.XtraEditors.Controls.ItemCheckEventArgs (DevExpress.XtraEditors): the
// item whose check state changed and its new state.
using System;
using System.Windows.Forms;

namespace DevExpress.XtraEditors.Controls
{
    public class ItemCheckEventArgs : EventArgs
    {
        public ItemCheckEventArgs(int index, CheckState state) { Index = index; State = state; }
        public int Index { get; private set; }
        public CheckState State { get; private set; }
    }
}
