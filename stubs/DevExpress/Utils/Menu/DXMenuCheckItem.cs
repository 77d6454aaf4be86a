// Stand-in for DevExpress.Utils.Menu.DXMenuCheckItem (DevExpress.Utils): a menu item with a
// check mark that toggles when clicked.
using System;
using System.Drawing;

namespace DevExpress.Utils.Menu
{
    public class DXMenuCheckItem : DXMenuItem
    {
        public DXMenuCheckItem() { }
        public DXMenuCheckItem(string caption, bool check, Image image, EventHandler checkedChanged)
            : base(caption, null, image)
        {
            Checked = check;
            if (checkedChanged != null) CheckedChanged += checkedChanged;
        }

        /// <summary>
        /// Setting Checked raises no CheckedChanged here, unlike DevExpress; only a click does.
        /// </summary>
        public bool Checked { get; set; }
        public event EventHandler CheckedChanged;

        protected override void OnClick()
        {
            Checked = !Checked;
            base.OnClick();
            CheckedChanged?.Invoke(this, EventArgs.Empty);
        }
    }
}
