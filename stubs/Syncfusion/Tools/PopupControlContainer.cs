// Stand-in for Syncfusion.Windows.Forms.PopupControlContainer (Syncfusion Tools, not served): a
// panel that pops up over its parent form; BeforePopup may cancel the showing.
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;

namespace Syncfusion.Windows.Forms
{
    public class PopupControlContainer : Panel
    {
        public event CancelEventHandler BeforePopup;

        public string Key { get; set; }

        public Control PopupParent { get; set; }

        public void ShowPopup(Point location)
        {
            var e = new CancelEventArgs();
            BeforePopup?.Invoke(this, e);
            if (e.Cancel) return;
            Location = location;
            Visible = true;
            BringToFront();
        }

        public void HidePopup()
        {
            Visible = false;
        }
    }
}
