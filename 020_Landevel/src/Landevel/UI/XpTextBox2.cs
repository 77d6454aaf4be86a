#region Using directives

using System.ComponentModel;
using System.Windows.Forms;
using Diagnostics = System.Diagnostics;
using DrawingMode = System.Drawing.Drawing2D.CompositingMode;
using BELMEVEL.PersonalKnowledge;
using DevExpress.XtraEditors;
using DevExpress.Utils;

#endregion

namespace Landevel.UI
{
    /// <summary>
    /// DevExpress TextEdit with TextBox-style members (MaxLength, AcceptsReturn, TextAlign) and the
    /// same ProcessTabKey event as XpTextBox.
    /// </summary>
    public class XpTextBox2 : TextEdit
    {
        #region Variables y otros

        #region ProcessTabKey event handler

        public delegate void ProcessTabKeyEventHandler(bool forward);
        public event ProcessTabKeyEventHandler ProcessTabKey;

        #endregion ProcessTabKey event handler

        #region EnableTheme Property

        [Category("Appearance")]
        public bool EnableTheme
        {
            get
            {
                // No field is kept. The value lives in LookAndFeel.UseWindowsXPTheme.
                return LookAndFeel.UseWindowsXPTheme;
            }
            set
            {
                LookAndFeel.UseWindowsXPTheme = value;
            }
        }
        #endregion EnableTheme Property

        #region UseTheme Property

        public bool UseTheme
        {
            get
            {
                // Unlike XpTextBox, this does not check whether system visual styles are enabled.
                return EnableTheme;
            }
        }
        #endregion UseTheme Property

        #endregion Variables y otros

        #region Constructor

        public XpTextBox2()
            : base()
        {
        }

        #endregion Constructor

        #region Handle tab keys
        protected virtual void OnProcessTabKey(bool forward)
        {
            if (ProcessTabKey != null)
            {
                ProcessTabKey(forward);
            }
        }
        #endregion Handle tab keys

        #region Process dialog keys

        /// <summary>
        /// Tab is taken only while a handler is attached. This class raises the event only from
        /// here, not from ProcessCmdKey.
        /// </summary>
        protected override bool ProcessDialogKey(Keys keyData)
        {
            switch (keyData)
            {
                case Keys.Tab:
                    if (ProcessTabKey != null)
                    {
                        // forward is true for Tab and false for Shift+Tab.
                        OnProcessTabKey(keyData == Keys.Tab);
                        return true;
                    }
                    break;
                case Keys.Tab | Keys.Shift:
                    if (ProcessTabKey != null)
                    {
                        OnProcessTabKey(keyData == Keys.Tab);
                        return true;
                    }
                    break;
            }

            return base.ProcessDialogKey(keyData);
        }

        #endregion Process dialog keys

        #region Nuevas propiedades
        /// <summary>
        /// Stored in the editor's Properties, not on the control itself.
        /// </summary>
        public int MaxLength
        {
            get
            {
                return Properties.MaxLength;
            }
            set
            {
                Properties.MaxLength = value;
            }
        }

        /// <summary>
        /// Reading always gives true, and the setter discards the value.
        /// </summary>
        public bool AcceptsReturn
        {
            get
            {
                return true;
            }
            set
            {
            }
        }

        public HorizontalAlignment TextAlign
        {
            get
            {
                // Near and any unlisted alignment read as Left. Far reads as Right.
                switch (Properties.Appearance.TextOptions.HAlignment)
                {
                    case HorzAlignment.Center:
                        return HorizontalAlignment.Center;
                    case HorzAlignment.Far:
                        return HorizontalAlignment.Right;
                    default:
                        return HorizontalAlignment.Left;
                }
            }
            set
            {
                // Left and any unlisted value map to Near.
                switch (value)
                {
                    case HorizontalAlignment.Center:
                        Properties.Appearance.TextOptions.HAlignment = HorzAlignment.Center;
                        break;
                    case HorizontalAlignment.Right:
                        Properties.Appearance.TextOptions.HAlignment = HorzAlignment.Far;
                        break;
                    default:
                        Properties.Appearance.TextOptions.HAlignment = HorzAlignment.Near;
                        break;
                }
            }

        }
        #endregion
    }
}
