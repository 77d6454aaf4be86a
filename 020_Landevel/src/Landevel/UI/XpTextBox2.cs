/*
 * Extends the DevExpress TextEdit with the members XpTextBox offers and maps them onto the
 * editor's settings: EnableTheme onto LookAndFeel, MaxLength onto Properties, and TextAlign onto
 * the appearance's horizontal alignment. Tab and Shift+Tab go to ProcessTabKey subscribers instead
 * of moving the focus. Value reads the text as a decimal, MatchExpression checks the text against
 * Mask and AllowNegative, and OnFocusBackColor swaps the back colour between OnEnter and OnLeave.
 * The long list of further properties only holds values.
 */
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
    public class XpTextBox2 : TextEdit
    {
        #region Variables y otros

        #region ProcessTabKey event handler

        /// <summary>
        /// forward is true for Tab and false for Shift+Tab.
        /// </summary>
        public delegate void ProcessTabKeyEventHandler(bool forward);
        public event ProcessTabKeyEventHandler ProcessTabKey;

        #endregion ProcessTabKey event handler

        #region EnableTheme Property

        [Category("Appearance")]
        public bool EnableTheme
        {
            get
            {
                // No field of its own: reading and writing go straight to
                // LookAndFeel.UseWindowsXPTheme.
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
                // Unlike XpTextBox, this does not also check whether system visual styles are
                // enabled.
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

        protected override bool ProcessDialogKey(Keys keyData)
        {
            // Both cases behave the same; keyData == Keys.Tab yields true for Tab and false for
            // Shift+Tab. With no subscriber the key falls through to base handling and the focus
            // moves as usual.
            switch (keyData)
            {
                case Keys.Tab:
                    if (ProcessTabKey != null)
                    {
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
        public int MaxLength
        {
            get
            {
                // Stored on the repository item, so the editor's own length limit applies.
                return Properties.MaxLength;
            }
            set
            {
                Properties.MaxLength = value;
            }
        }

        public bool AcceptsReturn
        {
            get
            {
                // Always reads true and ignores assignments; it has no effect on how Enter is
                // handled.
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
                // Center maps to Center and Far to Right; Near and any other alignment, including
                // Default, read as Left.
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
                switch (value)
                {
                    case HorizontalAlignment.Center:
                        Properties.Appearance.TextOptions.HAlignment = HorzAlignment.Center;
                        break;
                    case HorizontalAlignment.Right:
                        Properties.Appearance.TextOptions.HAlignment = HorzAlignment.Far;
                        break;
                    default:
                        // Left, and any value not matched above, are written as Near, so reading
                        // back gives Left.
                        Properties.Appearance.TextOptions.HAlignment = HorzAlignment.Near;
                        break;
                }
            }

        }
        #endregion

        #region Values and settings the screens use

        /// <summary>
        /// Back colour saved by OnEnter and put back by OnLeave; it stays Empty until the box has
        /// been entered with OnFocusBackColor set.
        /// </summary>
        private System.Drawing.Color colorBeforeFocus;

        /// <summary>The number typed (0 when the text is not a number); setting it writes the text.</summary>
        public object Value
        {
            // Parses with the current culture and returns a boxed decimal: "12.5" gives 12.5m,
            // while "abc" or an empty box gives 0m.
            get { decimal d; return decimal.TryParse(Text, out d) ? d : 0m; }
            // null and DBNull clear the box; any other value is written through Convert.ToString.
            set { Text = value == null || value is System.DBNull ? "" : System.Convert.ToString(value); }
        }

        /// <summary>
        /// True when the text matches Mask taken as a regular expression for the whole text (or
        /// when there is no Mask) and, unless AllowNegative, is not a negative number.
        /// </summary>
        public bool MatchExpression()
        {
            decimal d;
            // The sign is checked before the mask, so "-3" fails while AllowNegative is false even
            // if it matches Mask.
            if (!AllowNegative && decimal.TryParse(Text, out d) && d < 0)
                return false;
            string pattern = Mask as string;
            // Only a string Mask is used. Wrapping it in ^(?:...)$ makes the whole text match,
            // including alternations: a Mask of \d{3} accepts "123" but not "1234". A malformed
            // pattern makes Regex throw.
            return string.IsNullOrEmpty(pattern) || System.Text.RegularExpressions.Regex.IsMatch(Text, "^(?:" + pattern + ")$");
        }

        /// <summary>Back colour while the box has the focus (none when empty).</summary>
        public System.Drawing.Color OnFocusBackColor { get; set; }

        protected override void OnEnter(System.EventArgs e)
        {
            base.OnEnter(e);
            // An empty OnFocusBackColor leaves the colour alone, and nothing is saved.
            if (!OnFocusBackColor.IsEmpty)
            {
                colorBeforeFocus = BackColor;
                BackColor = OnFocusBackColor;
            }
        }

        protected override void OnLeave(System.EventArgs e)
        {
            base.OnLeave(e);
            // Restores only when a colour was saved on some earlier enter.
            if (!OnFocusBackColor.IsEmpty && !colorBeforeFocus.IsEmpty)
                BackColor = colorBeforeFocus;
        }

        /// <summary>
        /// Typed as object, but MatchExpression reads it only when it holds a string.
        /// </summary>
        public object Mask { get; set; }
        public bool AllowNegative { get; set; }
        public bool AllowSpace { get; set; }
        public object Context { get; set; }
        public object CurrentValue { get; set; }
        public object DefaultValue { get; set; }
        public object NullableValue { get; set; }
        public object ValueType { get; set; }
        public System.Drawing.Color NullTextColor { get; set; }
        public double NumericValue1 { get; set; }
        public double NumericValue2 { get; set; }
        public double NumericValue3 { get; set; }
        public string PromptCharacter { get; set; }
        public string TextValue1 { get; set; }
        public string TextValue2 { get; set; }
        public System.DateTime TimeValue { get; set; }
        public System.Drawing.Color WatermarkColor { get; set; }
        public string WatermarkText { get; set; }
        public string ToolTip { get; set; }
        public object AssociatedLabel { get; set; }
        public System.Drawing.Color DisabledBackColor { get; set; }
        public System.Drawing.Color DisabledForeColor { get; set; }

        #endregion
    }
}
