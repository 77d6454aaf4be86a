/*
 * The DevExpress-based counterpart of XpTextBoxFilter, built on XpTextBox2, with the same
 * FilterKeyStokes and EnableProperCase switches, Text setter and Ctrl+V handling. Its ValidText
 * hands text back as given, so assigned and pasted text keeps every character and the caret is not
 * moved. Typed keys are not re-cased; only validation proper-cases the whole text. AutoUpperCase
 * and CueText map onto the editor, and the other added properties only hold values.
 */
using System;

using BELMEVEL.PersonalKnowledge;
using System.ComponentModel;
using System.Windows.Forms;


namespace Landevel.UI
{
    public class XpTextBoxFilter2 : XpTextBox2
    {
        private bool mProperCase;
        /// <summary>
        /// On by default. When off, assigning a different Text throws, and command keys are
        /// reported unhandled.
        /// </summary>
        private bool mFilterKeyStokes;

        public bool FilterKeyStokes
        {
            get { return mFilterKeyStokes; }
            set { mFilterKeyStokes = value; }
        }

        public bool EnableProperCase
        {
            get { return mProperCase; }
            set { mProperCase = value; }
        }

        public XpTextBoxFilter2()
            : base()
        {
            mFilterKeyStokes = true;
        }

        protected override void OnValidating(CancelEventArgs e)
        {
            // base.Text skips this class's setter, so proper-casing works even while filtering is
            // off.
            if (mProperCase)
                base.Text = PersonalKnowledgeManager.ConvertToProperCase(this.Text, true).Trim();
            base.OnValidating(e);
        }

        protected override void OnKeyPress(KeyPressEventArgs e)
        {
            // Every key goes to XpTextBox2 unchanged.
            base.OnKeyPress(e);
        }

        protected override bool ProcessCmdKey(ref Message msg, Keys keyData)
        {
            if (!mFilterKeyStokes)
                return false;

            // Ctrl+V rewrites the clipboard and replaces Text. Ctrl+C goes to base processing.
            if (keyData == (Keys.Control | Keys.V))
            {
                System.Windows.Forms.DataObject data = new System.Windows.Forms.DataObject();
                data.SetData(DataFormats.UnicodeText, ValidText(Clipboard.GetText()));
                Clipboard.SetDataObject(data, false);
                // The trimmed clipboard text replaces the whole box rather than going in at the
                // caret.
                if (keyData == (Keys.Control | Keys.V))
                    Text = ((string)data.GetData(DataFormats.UnicodeText)).Trim();
                return true;
            }

            return base.ProcessCmdKey(ref msg, keyData);
        }

        public override string Text
        {
            get
            {
                return base.Text;
            }
            set
            {
                if (!mFilterKeyStokes)
                {
                    if (value != base.Text)
                    {
                        throw new Exception(base.Name + "property Text can not be set.");
                    }
                    return;
                }
                // Equal values are ignored; a different value is assigned after ValidText.
                if (value != base.Text)
                    base.Text = ValidText(value);
            }
        }

        #region Settings the screens use

        /// <summary>Kinds of number the box is for (stored).</summary>
        [Flags]
        public enum Formats { None = 0, Numeric = 1, FloatingPoint = 2 }

        /// <summary>Typed letters are upper-cased.</summary>
        public bool AutoUpperCase
        {
            // Reads true only for Upper. Turning it off writes Normal, so a Lower setting reads
            // false and is lost on the next assignment.
            get { return CharacterCasing == CharacterCasing.Upper; }
            set { CharacterCasing = value ? CharacterCasing.Upper : CharacterCasing.Normal; }
        }

        /// <summary>Hint shown while the box is empty (the editor's NullText).</summary>
        public string CueText
        {
            // Shown by the editor while its value is empty.
            get { return Properties.NullText; }
            set { Properties.NullText = value; }
        }

        public System.Drawing.Color BorderColor { get; set; }
        public System.Drawing.Color FocusedColor { get; set; }
        public System.Drawing.Color LostFocusColor { get; set; }
        public System.Drawing.Color TypingColor { get; set; }
        public object CurrentAutoCompleteList { get; set; }
        public bool RestrictSpace { get; set; }
        public int DecimalPlaces { get; set; }
        /// <summary>
        /// Formats is a flags enum, so Numeric | FloatingPoint is stored as 3.
        /// </summary>
        public Formats Format { get; set; }
        public FilterType Filter { get; set; }
        public bool XAllowSpace { get; set; }
        public bool XDisplayMessage { get; set; }
        public bool XDoNotAllowDots { get; set; }
        public bool XDoNotAllowDoubleQuote { get; set; }
        public bool XDoNotAllowSingleQuote { get; set; }
        public bool XFillZeros { get; set; }
        public string XMandatoryField { get; set; }
        public string XWhatsThisText { get; set; }
        public int XWidth { get; set; }

        #endregion

        private string ValidText(string value)
        {
            // Returns the input unchanged; it neither drops characters nor moves the caret.
            return value;
        }
    }
}
