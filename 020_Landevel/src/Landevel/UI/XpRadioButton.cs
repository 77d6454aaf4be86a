using System;
using System.Drawing;
using System.Windows.Forms;

namespace Landevel.UI
{
    /// <summary>
    /// RadioButton with a CheckState, a Value (its checked state) and a ValueChangedByUser event
    /// raised only when the user changes it; the look settings the screens set are kept.
    /// </summary>
    public class XpRadioButton : RadioButton
    {
        private bool userChange;

        /// <summary>Raised after the user (not code) changed the checked state.</summary>
        public event EventHandler ValueChangedByUser;

        public CheckState CheckState
        {
            get { return Checked ? CheckState.Checked : CheckState.Unchecked; }
            set { Checked = value == CheckState.Checked; }
        }

        public bool Value
        {
            get { return Checked; }
            set { Checked = value; }
        }

        public string Caption
        {
            get { return Text; }
            set { Text = value; }
        }

        protected override void OnClick(EventArgs e)
        {
            userChange = true;
            try { base.OnClick(e); }
            finally { userChange = false; }
        }

        protected override void OnCheckedChanged(EventArgs e)
        {
            base.OnCheckedChanged(e);
            if (userChange)
                ValueChangedByUser?.Invoke(this, EventArgs.Empty);
        }

        #region Look settings the screens set (stored)

        public Image Glyph { get; set; }
        public Image RuntimeImage { get; set; }
        public bool Nullable { get; set; }
        public CheckState ValueDefault { get; set; }
        public Color TickColor { get; set; }
        public Color TextBackFocus { get; set; }
        public string RadioGroupName { get; set; }

        #endregion
    }
}
