// Stand-in for DevExpress.XtraGrid.ViewFocusEventArgs (DevExpress.XtraGrid): the view that
// gained or lost focus.
using System;
using DevExpress.XtraGrid.Views.Base;

namespace DevExpress.XtraGrid
{
    public class ViewFocusEventArgs : EventArgs
    {
        public ViewFocusEventArgs(BaseView view) { View = view; }
        public BaseView View { get; private set; }
    }
}
