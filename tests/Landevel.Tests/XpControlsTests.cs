/*
 * Tests the Landevel XP-styled controls, using small subclasses that expose protected key and
 * paint hooks. XpComboBox is loaded from data,text pairs separated by ##, from a recordset-style
 * query, or from ListProperty, and ItemData selects an entry by its data. Several controls raise
 * ProcessTabKey with a forward flag instead of leaving Tab to the form. XpTextBoxFilter recases
 * and filters text, and the remaining tests cover radio clicks, lookup values, group-box text and
 * a separator line.
 */
using System;
using System.ComponentModel;
using System.Data;
using System.Windows.Forms;
using Landevel.UI;
using Xunit;

namespace Landevel.Tests
{
    public class XpComboBoxTests
    {
        [Fact]
        public void AddItems_ThenItemData_SelectsTheEntryHoldingThatData()
        {
            using (var combo = new XpComboBox())
            {
                // The string holds three entries separated by ##, each written as data, comma,
                // text; for example 27166 becomes the data of the item shown as Advance.
                combo.AddItems("27165,Arrears##27166,Advance##27602,Arrear Excise Duty (C.Cess)");

                Assert.Equal(3, combo.Items.Count);
                // Setting ItemData to an int selects the entry whose data matches, here index 1.
                // After ListIndex moves to 2, ItemData reads back as the string "27602", not as an
                // int.
                combo.ItemData = 27166;
                Assert.Equal(1, combo.ListIndex);
                Assert.Equal("Advance", combo.Text);

                combo.ListIndex = 2;
                Assert.Equal("27602", combo.ItemData);
            }
        }

        [Fact]
        public void ItemData_NotInList_ClearsSelection()
        {
            using (var combo = new XpComboBox())
            {
                combo.AddItems("1,One##2,Two");
                combo.ListIndex = 0;
                // 99 matches no entry, so the selection is cleared and ItemData reads null instead
                // of keeping the old value.
                combo.ItemData = 99;
                Assert.Equal(-1, combo.ListIndex);
                Assert.Null(combo.ItemData);
            }
        }

        [Fact]
        public void FillFromQuery_FirstColumnIsDataSecondIsText()
        {
            using (var combo = new XpComboBox())
            {
                // The stale entry is there to show that FillFromQuery empties the list before
                // filling it.
                combo.AddItem("stale", 0);
                // The fake connection ignores the SQL and returns the rows (3, Alpha) and (7,
                // Beta). Column 0 becomes the data and column 1 the text, so index 1 shows Beta
                // with data 7.
                combo.FillFromQuery(new FakeRecordsetConnection(), "SELECT Distinct ProjectID, ProjectName FROM Project");
                Assert.Equal(2, combo.Items.Count);
                combo.ListIndex = 1;
                Assert.Equal("Beta", combo.Text);
                Assert.Equal(7, combo.ItemData);
            }
        }

        [Fact]
        public void PropertiesItems_AreTheComboItems()
        {
            using (var combo = new XpComboBox())
            {
                // Properties.Items adds to the combo's own items, and setting TextEditStyle to
                // DisableTextEditor switches the combo to DropDownList.
                combo.Properties.Items.AddRange(new object[] { "Monthly", "Quarterly" });
                Assert.Equal(2, combo.Items.Count);
                combo.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor;
                Assert.Equal(System.Windows.Forms.ComboBoxStyle.DropDownList, combo.DropDownStyle);
            }
        }

        [Fact]
        public void BuildPicklists_FillsEmptyCombosFromTheirListProperty()
        {
            using (var form = new Form())
            {
                var panel = new Panel();
                var combo = new XpComboBox { ListProperty = "1,Earning##2,Deduction" };
                panel.Controls.Add(combo);
                form.Controls.Add(panel);

                // BuildPicklists reaches the combo even though it sits inside a panel, and fills
                // it from ListProperty because it has no items yet.
                Picklists.BuildPicklists(form);

                Assert.Equal(2, combo.Items.Count);
                Assert.Equal("Deduction", combo.Items[1].ToString());
            }
        }

        /// <summary>An ADODB-style connection: Execute gives a recordset of two rows.</summary>
        public class FakeRecordsetConnection
        {
            public FakeRecordset Execute(string sql) { return new FakeRecordset(); }
        }

        public class FakeRecordset
        {
            /// <summary>
            /// Two rows of (id, name). pos walks through them, and EOF turns true past the last, so
            /// a caller reads Fields and then calls MoveNext until EOF.
            /// </summary>
            private readonly object[][] rows = { new object[] { 3, "Alpha" }, new object[] { 7, "Beta" } };
            private int pos;
            public bool EOF { get { return pos >= rows.Length; } }
            /// <summary>
            /// Fields indexes the current row, so it can only be read while EOF is false.
            /// </summary>
            public FakeFields Fields { get { return new FakeFields(rows[pos]); } }
            public void MoveNext() { pos++; }
            public void Close() { }
        }

        public class FakeFields
        {
            private readonly object[] row;
            public FakeFields(object[] row) { this.row = row; }
            public int Count { get { return row.Length; } }
            /// <summary>
            /// Each access wraps the value in a new FakeField, which is all a caller needs to read
            /// Fields[i].Value.
            /// </summary>
            public FakeField this[int i] { get { return new FakeField { Value = row[i] }; } }
        }

        public class FakeField
        {
            public object Value { get; set; }
        }
    }

    public class XpComboBox2Tests
    {
        [Fact]
        public void Items_AddedThroughItems_ShowInTheList()
        {
            using (var combo = new XpComboBox2())
            {
                combo.Items.Add("Cash");
                combo.Items.Add("Bank");
                // The cast reads the base ComboBox's Items, showing that XpComboBox2.Items adds to
                // the list the control displays.
                Assert.Equal(2, ((ComboBox)combo).Items.Count);
                combo.SelectedIndex = 1;
                // EditValue follows the selection and gives the selected item's text.
                Assert.Equal("Bank", combo.EditValue);
            }
        }

        [Fact]
        public void Tab_RaisesProcessTabKey_OnlyWithAHandler()
        {
            using (var combo = new TestCombo2())
            {
                // With no ProcessTabKey handler, Tab is not consumed and ProcessDialogKey returns
                // false. Once a handler is attached, Shift+Tab is consumed and reports forward as
                // false.
                Assert.False(combo.Dialog(Keys.Tab));
                bool? forward = null;
                combo.ProcessTabKey += f => forward = f;
                Assert.True(combo.Dialog(Keys.Tab | Keys.Shift));
                Assert.False(forward);
            }
        }

        private class TestCombo2 : XpComboBox2
        {
            public bool Dialog(Keys k) { return ProcessDialogKey(k); }
        }
    }

    public class XpTextBoxFilterTests
    {
        private class TypingBox : XpTextBoxFilter
        {
            public void Type(string s)
            {
                foreach (char c in s)
                {
                    var e = new KeyPressEventArgs(c);
                    OnKeyPress(e);
                    // A key the control marks Handled is not inserted again here, so a character
                    // the control has already placed would not appear twice.
                    if (!e.Handled)
                        SelectedText = c.ToString(); // what the native edit does with the key
                }
            }

            public void Validate() { OnValidating(new CancelEventArgs()); }
        }

        [Fact]
        public void ProperCase_TypedWords_GetCapitalsWithoutDoubledCharacters()
        {
            using (var box = new TypingBox { EnableProperCase = true })
            {
                // The first letter of each word comes out as a capital, and each character appears
                // only once.
                box.Type("ram kumar");
                Assert.Equal("Ram Kumar", box.Text);
            }
        }

        [Fact]
        public void ProperCase_OnValidating_RecasesWholeText()
        {
            using (var box = new TypingBox { EnableProperCase = true })
            {
                // Validating recases every word and collapses the run of spaces between them to a
                // single space.
                box.Text = "jOHN   smith";
                box.Validate();
                Assert.Equal("John Smith", box.Text);
            }
        }

        [Fact]
        public void Text_DropsCommaPlusAndQuote()
        {
            using (var box = new XpTextBoxFilter())
            {
                // The filtering applies to the Text setter as well as to typed keys.
                box.Text = "a,b+c'd";
                Assert.Equal("abcd", box.Text);
            }
        }
    }

    public class XpTextBoxTests
    {
        private class TabBox : XpTextBox
        {
            public bool Cmd(Keys k)
            {
                // 0x100 is WM_KEYDOWN; the key being tested is passed separately as keyData.
                Message m = Message.Create(IntPtr.Zero, 0x100, IntPtr.Zero, IntPtr.Zero);
                return ProcessCmdKey(ref m, k);
            }
        }

        [Fact]
        public void Tab_WithoutHandler_IsLeftToTheForm()
        {
            using (var box = new TabBox())
                Assert.False(box.Cmd(Keys.Tab));
        }

        [Fact]
        public void Tab_WithHandler_RaisesProcessTabKeyOnce()
        {
            using (var box = new TabBox())
            {
                int calls = 0;
                bool forward = false;
                box.ProcessTabKey += f => { calls++; forward = f; };
                // With a handler attached, Tab is consumed, the handler runs exactly once, and
                // forward is true for a plain Tab.
                Assert.True(box.Cmd(Keys.Tab));
                Assert.Equal(1, calls);
                Assert.True(forward);
            }
        }
    }

    public class XpCheckBoxTests
    {
        private class TabCheck : XpCheckBox
        {
            public bool Dialog(Keys k) { return ProcessDialogKey(k); }
        }

        [Fact]
        public void ShiftTab_RaisesProcessTabKeyBackwards()
        {
            using (var chk = new TabCheck())
            {
                bool? forward = null;
                chk.ProcessTabKey += f => forward = f;
                // Shift+Tab gives forward false and plain Tab gives true, and both keys are
                // consumed because a handler is attached.
                Assert.True(chk.Dialog(Keys.Tab | Keys.Shift));
                Assert.False(forward);
                Assert.True(chk.Dialog(Keys.Tab));
                Assert.True(forward);
            }
        }
    }

    public class XpRadioButtonTests
    {
        [Fact]
        public void ValueChangedByUser_OnlyForClicks()
        {
            using (var form = new Form())
            {
                var a = new XpRadioButton();
                var b = new XpRadioButton();
                form.Controls.Add(a);
                form.Controls.Add(b);
                int raised = 0;
                b.ValueChangedByUser += delegate { raised++; };

                // Setting Checked in code raises nothing. Only PerformClick, a user-style click,
                // raises ValueChangedByUser, and it also leaves the button checked.
                b.Checked = true;
                Assert.Equal(0, raised);
                b.Checked = false;
                b.PerformClick();
                Assert.Equal(1, raised);
                Assert.Equal(CheckState.Checked, b.CheckState);
            }
        }
    }

    public class XpLookUpComboBoxTests
    {
        [Fact]
        public void Populate_ShowsSecondColumn_ValueIsFirst()
        {
            var table = new DataTable();
            table.Columns.Add("ID", typeof(int));
            table.Columns.Add("Name", typeof(string));
            table.Rows.Add(1, "Asha");
            table.Rows.Add(2, "Ravi");
            using (var form = new Form())
            {
                var cmb = new XpLookUpComboBox();
                form.Controls.Add(cmb);
                // The form's controls are created before Populate runs.
                form.CreateControl();
                // The first column, ID, becomes the value and the second, Name, becomes the shown
                // text, so setting Value to 2 selects Ravi.
                cmb.Populate(table);
                cmb.Value = 2;
                Assert.Equal("Ravi", cmb.SelectedItem.Text);
                Assert.Equal(2, cmb.Value);
            }
        }
    }

    public class XpGroupBox2Tests
    {
        [Fact]
        public void Text_IsKept()
        {
            using (var group = new XpGroupBox2())
            {
                group.Text = "Reorder level";
                Assert.Equal("Reorder level", group.Text);
                // The cast reads Control.Text, showing that the group box's own Text and the base
                // Text hold the same string.
                Assert.Equal("Reorder level", ((Control)group).Text);
            }
        }
    }

    public class SeparatorLabelTests
    {
        [Fact]
        public void Paint_DrawsTheLineAcrossTheMiddle()
        {
            using (var label = new SeparatorLabel { AutoSize = false, Width = 100, Height = 10, Text = "", LineColor = System.Drawing.Color.Red })
            using (var bmp = new System.Drawing.Bitmap(100, 10))
            {
                // With empty text, the middle pixel of a 100 by 10 label, (50,5), lies on the
                // separator line and must have its colour.
                label.DrawToBitmap(bmp, new System.Drawing.Rectangle(0, 0, 100, 10));
                Assert.Equal(System.Drawing.Color.Red.ToArgb(), bmp.GetPixel(50, 5).ToArgb());
            }
        }
    }
}
