// Stand-in for DevExpress.Utils.ToolTipControllerShowEventArgs (DevExpress.Utils): the object
// under the mouse and the tooltip's text and title.
using System;

namespace DevExpress.Utils
{
    public class ToolTipControllerShowEventArgs : EventArgs
    {
        public object SelectedObject { get; set; }
        public string ToolTip { get; set; }
        public string Title { get; set; }
    }
}
