// Stand-in for DevExpress.XtraEditors.Controls.BaseContainerValidateEditorEventArgs
// (DevExpress.XtraEditors): the value being validated in a container's editor; a handler sets
// Valid false (and ErrorText) to reject it.
using System;

namespace DevExpress.XtraEditors.Controls
{
    public class BaseContainerValidateEditorEventArgs : EventArgs
    {
        public BaseContainerValidateEditorEventArgs(object value) { Value = value; }
        public object Value { get; set; }
        public bool Valid { get; set; } = true;
        public string ErrorText { get; set; } = "";
    }
}
