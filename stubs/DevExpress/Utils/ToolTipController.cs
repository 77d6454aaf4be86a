// Stand-in for DevExpress.Utils.ToolTipController (DevExpress.Utils): tooltips over controls
// through a Windows Forms ToolTip; BeforeShow may change the text and title shown.
using System;
using System.ComponentModel;
using System.Windows.Forms;

namespace DevExpress.Utils
{
    public class ToolTipController : Component
    {
        private readonly ToolTip tip = new ToolTip();

        public ToolTipController() { tip.Popup += OnPopup; }
        public ToolTipController(IContainer container) : this() { container?.Add(this); }

        public event ToolTipControllerBeforeShowEventHandler BeforeShow;

        public bool AllowHtmlText { get; set; }
        public bool ShowBeak { get; set; }

        public void SetToolTip(Control control, string text) { tip.SetToolTip(control, text); }

        /// <summary>The rich tooltip of a control: looks only, the plain tooltip is shown.</summary>
        public void SetSuperTip(Control control, object superTip) { }

        private void OnPopup(object sender, PopupEventArgs e)
        {
            if (BeforeShow == null) return;
            Control c = e.AssociatedControl;
            object selected = null;
            if (c is ListView lv)
            {
                ListViewItem item = lv.GetItemAt(lv.PointToClient(Cursor.Position).X, lv.PointToClient(Cursor.Position).Y);
                selected = item?.Tag;
            }
            var args = new ToolTipControllerShowEventArgs { SelectedObject = selected, ToolTip = tip.GetToolTip(c) };
            BeforeShow(this, args);
            tip.ToolTipTitle = args.Title ?? "";
        }
    }
}
