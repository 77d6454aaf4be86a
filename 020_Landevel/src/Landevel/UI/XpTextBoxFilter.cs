/*
 * Filters what XpTextBox holds. While FilterKeyStokes is on, every Text assignment goes through
 * ValidText, which drops unwanted characters, collapses spaces, trims the end, honours MaxLength
 * and moves the caret. EnableProperCase capitalises letters typed at the start of the text or
 * after a space, and proper-cases the whole text through PersonalKnowledgeManager on validation.
 * Ctrl+V replaces the whole text with the filtered clipboard text. Setting DataSource and
 * AutoCompleteField, in either order, fills the suggestion list from data rows, and Properties
 * mirrors a DevExpress MaxLength onto the box.
 */
using System;
using System.Collections.Generic;

using BELMEVEL.PersonalKnowledge;
using System.ComponentModel;
using System.Windows.Forms;


namespace Landevel.UI
{
    public class XpTextBoxFilter : XpTextBox
    {
        private bool mProperCase;
        /// <summary>
        /// On by default. When off, assigning a different Text throws, and command keys are
        /// reported unhandled.
        /// </summary>
        private bool mFilterKeyStokes;

        public bool FilterKeyStokes {
            get { return mFilterKeyStokes; }
            set { mFilterKeyStokes = value; }
        }

        public bool EnableProperCase
        {
            get { return mProperCase; }
            set { mProperCase = value; }
        } 

        public XpTextBoxFilter()
            : base()
        {
            mFilterKeyStokes = true;
            // The field initialiser has already created properties here. A change with a positive
            // MaxLength is copied onto the box, while 0 leaves the box's limit as it was.
            properties.PropertiesChanged += delegate { if (properties.MaxLength > 0) MaxLength = properties.MaxLength; };
        }

        protected override void OnValidating(CancelEventArgs e)
        {
            // With filtering on, the override's setter also runs ValidText. With it off, base.Text
            // skips that setter, which would otherwise throw on a changed value.
            if (mProperCase && mFilterKeyStokes)
                this.Text = PersonalKnowledgeManager.ConvertToProperCase(this.Text, true).Trim();
            else if (mProperCase)
                base.Text = PersonalKnowledgeManager.ConvertToProperCase(this.Text, true).Trim();
            base.OnValidating(e);
        }

        protected override void OnKeyPress(KeyPressEventArgs e)
        {
            // base runs first, so XpTextBox's Numeric filter and KeyPress subscribers see the key
            // as typed.
            base.OnKeyPress(e);
            if (mProperCase)
            {
                // Backspace, Enter and space are left to the native box with no case change.
                if (e.KeyChar == '\b' || e.KeyChar == '\r' || e.KeyChar == 32)
                    return;

                Char newKey = e.KeyChar;
                // The caret at 0 starts the text, so the key is upper-cased; for example, typing
                // 's' after "john " at caret 5 also gives 'S' through the branch below.
                if (base.SelectionStart == 0)
                {
                    newKey = Char.ToUpper(e.KeyChar);
                }
                else
                {
                    char prevChar =this.Text[base.SelectionStart - 1];
                    if (prevChar == ' ')
                        newKey = Char.ToUpper(e.KeyChar);
                }

                // Assigning Text goes through the overridden setter, so the result is filtered
                // again by ValidText; the key is then handled and the caret put after it.
                int caret = base.SelectionStart;
                this.Text = this.Text.Insert(caret, newKey.ToString());
                base.SelectionStart = caret + 1;
                // Marking the key handled stops the native box from inserting it a second time.
                e.Handled = true;
            }
        }

        protected override bool ProcessCmdKey(ref Message msg, Keys keyData)
        {
            // Returns without calling base.ProcessCmdKey, so no command key is processed for this
            // box while filtering is off.
            if (!mFilterKeyStokes)
                return false;

            // Ctrl+V replaces the clipboard content with its filtered text and replaces Text.
            // Ctrl+C goes to base processing.
            if (keyData == (Keys.Control | Keys.V))
            {
                DataObject data = new DataObject();
                data.SetData(DataFormats.UnicodeText, ValidText(Clipboard.GetText()));
                // Passing false means the filtered text is not kept on the clipboard after the
                // application exits.
                Clipboard.SetDataObject(data, false);
                // The trimmed text replaces the whole box rather than going in at the caret, and
                // the Text setter filters it once more.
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
            // With filtering off, assigning the current text is a no-op and any other value
            // throws.
            if(!mFilterKeyStokes)
            {
              if (value != base.Text)
              {
                throw new Exception(base.Name + "property Text can not be set.");
              }
              return;
            }
            // Equal values skip ValidText, so the caret is not moved.
            if (value != base.Text)
              base.Text = ValidText(value);
          }
        }

        #region Settings the screens use

        /// <summary>
        /// Owned by this box and created with the field, so the constructor can subscribe to it
        /// before any settings arrive.
        /// </summary>
        private readonly DevExpress.XtraEditors.Repository.RepositoryItemTextEdit properties = new DevExpress.XtraEditors.Repository.RepositoryItemTextEdit();
        private object dataSource;
        private string autoCompleteField;

        /// <summary>DevExpress-style settings; MaxLength here is the box's MaxLength.</summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
        public DevExpress.XtraEditors.Repository.RepositoryItemTextEdit Properties
        {
            get { return properties; }
        }

        /// <summary>Rows (DataRow[], DataTable or DataView) whose AutoCompleteField values are suggested while typing.</summary>
        public object DataSource
        {
            get { return dataSource; }
            // Each change rebuilds the list. Nothing is built until both DataSource and
            // AutoCompleteField are set, so they can be set in either order.
            set { dataSource = value; FillAutoComplete(); }
        }

        public string AutoCompleteField
        {
            get { return autoCompleteField; }
            set { autoCompleteField = value; FillAutoComplete(); }
        }

        private void FillAutoComplete()
        {
            if (dataSource == null || string.IsNullOrEmpty(autoCompleteField)) return;
            System.Collections.IEnumerable rows = dataSource as System.Collections.IEnumerable;
            // A DataTable is not itself enumerable, so its Rows are used instead. A DataView
            // yields DataRowView items, which are unwrapped through Row below.
            if (dataSource is System.Data.DataTable) rows = ((System.Data.DataTable)dataSource).Rows;
            AutoCompleteStringCollection list = new AutoCompleteStringCollection();
            foreach (object r in rows)
            {
                System.Data.DataRow row = r as System.Data.DataRow ?? (r as System.Data.DataRowView)?.Row;
                // Rows without the column, or with DBNull in it, are skipped. Duplicate values are
                // added as they come.
                if (row != null && row.Table.Columns.Contains(autoCompleteField) && !(row[autoCompleteField] is DBNull))
                    list.Add(Convert.ToString(row[autoCompleteField]));
            }
            AutoCompleteCustomSource = list;
            // Suggestions show only once the source is CustomSource and the mode is set.
            AutoCompleteSource = AutoCompleteSource.CustomSource;
            AutoCompleteMode = AutoCompleteMode.SuggestAppend;
        }

        public string FilterKey { get; set; }
        public bool ShowFocus { get; set; }
        public bool UseDefaultValidation { get; set; }
        public string ToolTip { get; set; }
        public bool TabKeyProcess { get; set; }
        public int Flags { get; set; }
        public bool XAllowSpace { get; set; }
        public bool XDisplayMessage { get; set; }
        public bool XDoNotAllowDots { get; set; }
        public bool XDoNotAllowDoubleQuote { get; set; }
        public bool XDoNotAllowSingleQuote { get; set; }
        public bool XFillZeros { get; set; }
        public string XMandatoryField { get; set; }
        public string XWhatsThisText { get; set; }
        public int XWidth { get; set; }
        public object CustomFormex_Cancel { get; set; }
        public object CustomFormex_ContextSensitiveUC { get; set; }
        public object CustomFormex_EntryUC { get; set; }
        public object CustomFormex_OK { get; set; }
        public object CustomFormex_PopupTextBoxFilter { get; set; }
        public object CustomFormex_SelectedUCControl { get; set; }
        public object CustomFormex_BELMEVELForm { get; set; }
        public object CustomFormex_BELMEVELTabIndex { get; set; }
        public object CustomFormex_XMLTABs { get; set; }

        #endregion

        /// <summary>
        /// Keeps letters, digits, punctuation, symbols, line feed and space, but not comma, plus or
        /// apostrophe. Leading and repeated spaces are dropped. Sets the caret as a side effect, even for clipboard text.
        /// </summary>
        private string ValidText(string value)
        {
          // Starts from the caret and moves it left once for each dropped character at or before
          // it. For example, " a,b" with the caret at 4 drops the leading space (caret 3) and the
          // comma (caret 2), giving "ab" with the caret at 2.
          int selectionIndex = base.SelectionStart;
          Stack<char> lastChars = new Stack<char>();

          for (int i = 0; i < value.Length; i++)
          {
            // The limit counts input positions, not kept characters. With MaxLength 3, " a,b"
            // stops before 'b' and gives "a".
            if (i >= this.MaxLength && this.MaxLength > 0)
              break;

            char c = value[i];

            // These control codes are skipped without moving the caret.
            if (c == 22 || c == 24 || c == 3) //ctrl + v or ctrl + x or ctrl + c
              continue;
            

            // Tab and carriage return fail this test and are dropped by the branch below.
            if ((Char.IsLetterOrDigit(c) || Char.IsPunctuation(c) || Char.IsSymbol(c) || c == 10 || c == 32) && c != ',' && c != '+' && c != '\'')
            {
              if (lastChars.Count > 0)
              {
                  // A second space in a row is dropped, but unlike other drops it does not move
                  // the caret.
                  if (c == ' ' && lastChars.Peek() == ' ')
                    continue;
              }

              // A space before anything has been kept is a leading space; it is dropped and moves
              // the caret.
              if (lastChars.Count == 0 && c == ' ')
              {
                if (i <= selectionIndex)
                  selectionIndex--;
              }
              else
                lastChars.Push(c);

              continue;
            }

            if (i <= selectionIndex)
              selectionIndex--;
          }

          // Clamped at 0: a caret at 0 with a character dropped at index 0 would otherwise become
          // -1.
          base.SelectionStart = Math.Max(0, selectionIndex);

          string res = String.Empty;
          // The stack pops in reverse order, so each character is prepended to restore the
          // original order.
          while (lastChars.Count > 0)
            res = lastChars.Pop() + res;
          // The trim removes a trailing space, which collapsing leaves at most one of, and any
          // trailing line feeds. The caret was set before this trim.
          return res.TrimEnd();
        }
        
    }
}
