using System;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;

namespace Landevel.UI
{
    /// <summary>
    /// CheckBox that raises ProcessTabKey for Tab and Shift+Tab (when a handler is attached) and
    /// has a PrefixUpDown navigator; the look settings the screens set are kept.
    /// </summary>
    public class XpCheckBox : CheckBox
    {
        private XpUpDown prefixUpDown;

        public XpCheckBox()
        {
            Border = new XpBorder();
            AppearanceFont = new XpAppearanceFont();
        }

        public delegate void ProcessTabKeyEventHandler(bool forward);
        public event ProcessTabKeyEventHandler ProcessTabKey;

        /// <summary>The navigator beside the field; it moves the focus from this field.</summary>
        public XpUpDown PrefixUpDown
        {
            get { return prefixUpDown; }
            set { prefixUpDown = value; if (value != null) value.Owner = this; }
        }

        protected virtual void OnProcessTabKey(bool forward)
        {
            ProcessTabKey?.Invoke(forward);
        }

        /// <summary>Tab is taken only while a ProcessTabKey handler is attached.</summary>
        protected override bool ProcessDialogKey(Keys keyData)
        {
            if ((keyData == Keys.Tab || keyData == (Keys.Tab | Keys.Shift)) && ProcessTabKey != null)
            {
                OnProcessTabKey(keyData == Keys.Tab);
                return true;
            }
            return base.ProcessDialogKey(keyData);
        }

        #region Look settings the screens set (stored)

        [DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
        public XpBorder Border { get; private set; }
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
        public XpAppearanceFont AppearanceFont { get; private set; }
        public Color Bg1 { get; set; }
        public Color Bg2 { get; set; }
        public int CornerRadius { get; set; }
        public bool Shadow { get; set; }
        public bool ButtonMode { get; set; }
        public string ShowText { get; set; } = "";
        public Color TickColor { get; set; }
        public Color OffColor { get; set; }
        public Color TextBackFocus { get; set; }
        public Color ButtonColor { get; set; }
        public CheckState CheckValue { get; set; }
        public object ExtendMode { get; set; }
        public bool LimitToClient { get; set; }
        public bool UseDefaultValidation { get; set; }
        public bool OldWindowsStyle { get; set; }
        public string TagName { get; set; }
        public string LongText { get; set; } = "";

        #endregion
    }
}
