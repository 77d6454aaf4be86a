/*
 * Builds a combo box whose text area and list entries can span several lines, out of a top panel
 * holding a button area, a multiline TextBox and an owner-drawn ListBox that serves as the
 * drop-down. Clicking the button, or a keystroke in the edit, opens the list, which opens downward
 * or upward depending on the screen's working area. A click or Return in the list commits the
 * choice through SelectionCommitted, which sets SelectedIndex. SetSelection then writes the
 * selected item's lines into the edit, taking each line from a DisplayMembers property or field or
 * from the item's own text. Two flags, m_dirtyText and m_inSetSelection, stop edit-text writes and
 * selection lookups from feeding back into each other.
 */
namespace BELMEVEL.UI
{
    using System;
    using System.ComponentModel;
    using System.Reflection;
    using System.Windows.Forms;
    using System.Drawing;
    using System.Data;
    using System.Drawing.Design;
    using System.ComponentModel.Design;
    using System.Collections;
    using Microsoft.Win32;
    using BELMEVEL.UI.Design;

    /// <summary>
    /// The designer attribute points the forms designer at MultiLineComboxBoxDesigner, and
    /// double-clicking the control in the designer wires SelectedIndexChanged because it is the
    /// default event.
    /// </summary>
    [ToolboxBitmap(typeof(ComboBox)), Designer(typeof(MultiLineComboxBoxDesigner)), DefaultProperty("Text"), DefaultEvent("SelectedIndexChanged")]
    public class MultiLineComboBox : ContainerControl
    {
        private const int DEFAULT_DISPLAY_LINES = 2;
        private const int DEFAULT_DROPDOWN_DISPLAY_LINES = 3;
        private const int DEFAULT_HEIGHT = 34;
        private const int DEFAULT_MAX_DROPDOWN_ITEMS = 3;
        private const MultiLineComboBoxStyle DEFAULT_STYLE = MultiLineComboBoxStyle.DropDown;
        private const int ITEM_MARGIN_HEIGHT = 4;
        /// <summary>
        /// Default character limit for the edit (256), applied in the constructor and reported as
        /// the MaxLength default.
        /// </summary>
        private const int MAX_LENGTH_DEFAULT = 0x100;
        /// <summary>
        /// Despite its constant-style name this is an instance field, filled from the system
        /// vertical scroll bar width. It fixes the width of the button area and is re-applied on
        /// every resize.
        /// </summary>
        private int BUTTON_WIDTH;
        /// <summary>
        /// Captured from ComboBox defaults after the child controls exist; it stays Color.Empty
        /// while InitializeComponents runs.
        /// </summary>
        private Color DEFAULT_BACKCOLOR;
        private Color DEFAULT_FORECOLOR;
        /// <summary>
        /// Assigned once from GetPreferredButtonHeight during InitializeComponents, before any
        /// handle exists.
        /// </summary>
        private int m_buttonHeight;
        /// <summary>
        /// Right-docked panel inside m_panel that acts as the drop-down button; its mouse events
        /// drive m_visualState.
        /// </summary>
        private ComboBoxPanel m_clientPanel;
        /// <summary>
        /// While true, SetSelection leaves the edit text untouched, so code that rewrites the items
        /// or the text can do so without the old selection being copied back.
        /// </summary>
        private bool m_dirtyText;
        /// <summary>
        /// True only while SetSelection is writing m_edit.Text, so OnEdit_TextChanged ignores those
        /// writes.
        /// </summary>
        private bool m_inSetSelection;
        /// <summary>
        /// Entry i names the public property or field read for display line i of an item.
        /// </summary>
        private string[] m_displayMembers;
        private MultiLineComboDropDown m_dropDown;
        /// <summary>
        /// Tracks the open state separately from the list's Visible flag; OpenDropDown and
        /// CloseDropDown test it to decide whether to act.
        /// </summary>
        private bool m_dropDownIsOpen;
        private MultiLineComboBoxEdit m_edit;
        /// <summary>
        /// Last height passed through SetBoundsCore; GetPreferredHeight falls back to it when the
        /// list would not fit below the control.
        /// </summary>
        private int m_height;
        private bool m_isMouseDown;
        private int m_maxDropDownItems;
        private int m_numDisplayLines;
        /// <summary>
        /// Set by OpenDropDown when the list would pass the bottom of the working area; it selects
        /// bottom docking for the list.
        /// </summary>
        private bool m_openUpwards;
        private ComboBoxPanel m_panel;
        private MultiLineComboBoxStyle m_style;
        /// <summary>
        /// Visual state of the button area, changed by the mouse handlers and OnEnabledChanged.
        /// </summary>
        private State m_visualState;
        [Category("Behavior")]
        public event EventHandler SelectedIndexChanged;

        /// <summary>
        /// BUTTON_WIDTH must be set before InitializeComponents, which sizes the button panel from
        /// it. MaxLength can only be set once the edit exists.
        /// </summary>
        public MultiLineComboBox()
        {
            this.m_numDisplayLines = DEFAULT_DISPLAY_LINES;
            this.m_maxDropDownItems = DEFAULT_MAX_DROPDOWN_ITEMS;
            this.BUTTON_WIDTH = SystemInformation.VerticalScrollBarWidth;
            this.InitializeComponents();
            this.m_edit.MaxLength = MAX_LENGTH_DEFAULT;
            this.m_style = DEFAULT_STYLE;
            this.DEFAULT_BACKCOLOR = ComboBox.DefaultBackColor;
            this.DEFAULT_FORECOLOR = ComboBox.DefaultForeColor;
            // Any exception from subscribing to the system-wide preference event is swallowed, so
            // the control still constructs without font-change tracking.
            try
            {
                // SystemEvents is a static source that keeps a reference to this handler; Dispose
                // removes it again.
                SystemEvents.UserPreferenceChanged += new UserPreferenceChangedEventHandler(this.OnSystemEvents_UserPreferenceChanged);
            }
            catch
            {
            }
        }

        /// <summary>
        /// Closes the list only when m_dropDownIsOpen is set, so extra calls do nothing. With
        /// commit set, the list first raises SelectionCommitted if its index moved since the last
        /// commit.
        /// </summary>
        private void CloseDropDown(bool commit)
        {
            if (this.m_dropDownIsOpen)
            {
                if (this.m_dropDown != null)
                {
                    if (commit)
                    {
                        this.m_dropDown.Commit();
                    }
                    // Hiding a visible list raises VisibleChanged, and OnDropDown_VisibleChanged
                    // calls back into this method with commit true while m_dropDownIsOpen is still
                    // set, so that nested call runs to the end first.
                    this.m_dropDown.Visible = false;
                    // Recording the current index as FinalSelection means a later Commit only
                    // fires for a selection made after this close.
                    this.m_dropDown.FinalSelection = this.m_dropDown.SelectedIndex;
                }
                this.m_dropDownIsOpen = false;
                if (this.m_clientPanel != null)
                {
                    this.m_clientPanel.Invalidate();
                }
                if (this.m_panel != null)
                {
                    this.m_panel.Invalidate();
                }
            }
        }

        /// <summary>
        /// Each child is unhooked from this control's handlers before it is disposed, and the
        /// static SystemEvents subscription is removed, which would otherwise keep this instance
        /// reachable.
        /// </summary>
        protected override void Dispose(bool disposing)
        {
            this.SelectedIndexChanged = null;
            if (disposing)
            {
                if (this.m_clientPanel != null)
                {
                    this.m_clientPanel.MouseDown -= new MouseEventHandler(this.OnClientArea_MouseDown);
                    this.m_clientPanel.MouseUp -= new MouseEventHandler(this.OnClientArea_MouseUp);
                    this.m_clientPanel.MouseMove -= new MouseEventHandler(this.OnClientArea_MouseMove);
                    this.m_clientPanel.MouseLeave -= new EventHandler(this.OnClientArea_MouseLeave);
                    this.m_clientPanel.Paint -= new PaintEventHandler(this.OnClientArea_Paint);
                    this.m_clientPanel.Dispose();
                }
                if (this.m_dropDown != null)
                {
                    this.m_dropDown.FontChanged -= new EventHandler(this.OnDropDown_FontChanged);
                    this.m_dropDown.VisibleChanged -= new EventHandler(this.OnDropDown_VisibleChanged);
                    this.m_dropDown.MeasureItem -= new MeasureItemEventHandler(this.OnDropDown_MeasureItem);
                    this.m_dropDown.DrawItem -= new DrawItemEventHandler(this.OnDropDown_DrawItem);
                    this.m_dropDown.SelectionCommitted -= new MultiLineComboBox.SelectionCommittedEventHandler(this.OnDropDown_SelectionCommitted);
                    this.m_dropDown.KeyUp -= new KeyEventHandler(this.OnDropDown_KeyUp);
                    this.m_dropDown.Dispose();
                }
                if (this.m_edit != null)
                {
                    this.m_edit.LostFocus -= new EventHandler(this.OnEdit_LostFocus);
                    this.m_edit.TextChanged -= new EventHandler(this.OnEdit_TextChanged);
                    this.m_edit.MouseWheel -= new MouseEventHandler(this.OnEdit_MouseWheel);
                    this.m_edit.KeyDown -= new KeyEventHandler(this.OnEdit_KeyDown);
                    this.m_edit.Dispose();
                }
                if (this.m_panel != null)
                {
                    this.m_panel.MouseDown -= new MouseEventHandler(this.OnPanel_MouseDown);
                    this.m_panel.MouseUp -= new MouseEventHandler(this.OnPanel_MouseUp);
                    this.m_panel.MouseMove -= new MouseEventHandler(this.OnPanel_MouseMove);
                    this.m_panel.MouseLeave -= new EventHandler(this.OnPanel_MouseLeave);
                    this.m_panel.Paint -= new PaintEventHandler(this.OnPanel_Paint);
                    this.m_panel.Dispose();
                }
                if (this.SelectedIndexChanged != null)
                {
                    this.SelectedIndexChanged = null;
                }
                SystemEvents.UserPreferenceChanged -= new UserPreferenceChangedEventHandler(this.OnSystemEvents_UserPreferenceChanged);
            }
            base.Dispose(disposing);
        }

        /// <summary>
        /// Fills the body area with BackColor, from the clip's left edge up to the start of the
        /// button strip; the state argument does not affect the result.
        /// </summary>
        private void DrawComboBoxBody(Control c, Graphics g, Rectangle clipRectangle, State state)
        {
            if (c != null)
            {
                // Example: for a 100-pixel-wide control, a clip starting at X 0 and a 17-pixel
                // button, the body fill is 83 pixels wide.
                Rectangle bounds = new Rectangle(clipRectangle.X, clipRectangle.Y, (c.Width - clipRectangle.X) - this.BUTTON_WIDTH, clipRectangle.Height);
                SolidBrush brush = new SolidBrush(this.BackColor);
                g.FillRectangle(brush, bounds);
            }
        }

        /// <summary>
        /// Themed rendering of the button area: a flat fill in the default back color. The fill is
        /// skipped when the button rectangle is 8 pixels wide or less.
        /// </summary>
        private void DrawComboBoxButton(Control control, Rectangle clientRectangle, State state, Graphics g, Rectangle clipRectangle)
        {
            Rectangle bounds = ButtonRectangle;
            if (bounds.Width > 8)
            {
                SolidBrush brush = new SolidBrush(this.DEFAULT_BACKCOLOR);
                g.FillRectangle(brush, bounds);
            }
        }

        /// <summary>
        /// Used when visual styles are off; draws the classic combo arrow button in its normal
        /// state whatever m_visualState holds.
        /// </summary>
        private void DrawUnthemedButton(Graphics g)
        {
            ControlPaint.DrawComboButton(g, this.ButtonRectangle, ButtonState.Normal);
        }

        /// <summary>
        /// Bounds of the list relative to its parent, or Rectangle.Empty once the list is disposed.
        /// </summary>
        protected Rectangle DropDownRectangle
        {
            get
            {
                if (this.DropDown != null)
                {
                    return this.DropDown.Bounds;
                }
                return Rectangle.Empty;
            }
        }

        private string GetDisplayMemberText(int line, object o)
        {
            string text = null;
            if (line < this.m_numDisplayLines)
            {
                if (this.m_displayMembers == null)
                {
                    return text;
                }
                if (this.m_displayMembers.Length <= line)
                {
                    return text;
                }
                string memberName = this.m_displayMembers[line];
                if ((memberName == null) || (memberName.Length <= 0))
                {
                    return text;
                }
                if (o != null)
                {
                    Type type = o.GetType();
                    // The lookup ignores case and sees only public instance members, so "city"
                    // also matches a property named City.
                    BindingFlags bindingAttr = BindingFlags.Default | BindingFlags.IgnoreCase | BindingFlags.Instance | BindingFlags.Public;
                    PropertyInfo property = type.GetProperty(memberName, bindingAttr);
                    // A matching property wins even when its value is null; the field lookup runs
                    // only when no property of that name exists.
                    if (property != null)
                    {
                        object propertyValue = property.GetValue(o, null);
                        if (propertyValue != null)
                        {
                            text = propertyValue.ToString();
                        }
                        return text;
                    }
                    FieldInfo field = type.GetField(memberName, bindingAttr);
                    if (field != null)
                    {
                        object fieldValue = field.GetValue(o);
                        if (fieldValue != null)
                        {
                            text = fieldValue.ToString();
                            return text;
                        }
                    }
                }
            }
            return text;
        }

        /// <summary>
        /// Height the button area would need for m_numDisplayLines lines plus two borders and 4
        /// pixels. Example: 2 lines, font height 13 and border height 1 give 26 + 2 + 4 = 32.
        /// Before the button panel has a handle the result is 0.
        /// </summary>
        private int GetPreferredButtonHeight()
        {
            if ((this.m_clientPanel != null) && this.m_clientPanel.IsHandleCreated)
            {
                return (((this.m_numDisplayLines * this.Font.Height) + (SystemInformation.BorderSize.Height * 2)) + 4);
            }
            return 0;
        }

        /// <summary>
        /// Chooses the control height. It returns the button height when a list of the computed
        /// height fits below the control, or when it would not fit above the control either.
        /// Otherwise it keeps the current m_height. The list's ItemHeight is read, so m_dropDown
        /// must already exist.
        /// </summary>
        private int GetPreferredHeight()
        {
            int buttonHeight = this.GetPreferredButtonHeight();
            Rectangle r = this.RectangleToScreen(new Rectangle(0, 0, base.Width - 1, 0));
            Size size = TextRenderer.MeasureText("Some String", this.Font);
            // Per-line height from a sample string plus vertical margins and one border. Example:
            // text height 15, margins of 3 and border 1 give (14 + 3 + 3 + 1) * 2 lines = 42.
            int linesHeight = (((size.Height - 1) + base.Margin.Top) + base.Margin.Bottom + SystemInformation.BorderSize.Height) * this.m_numDisplayLines;
            // Example: item height 30 and 3 items give 89, compared against 42 + 4 = 46 from the
            // line above, so the rectangle is 89 pixels tall.
            r.Height = Math.Max(((this.m_dropDown.ItemHeight * this.m_maxDropDownItems) + 0) - 1, linesHeight + 4);
            Rectangle workingArea = Screen.FromControl(this).WorkingArea;
            if ((r.Bottom <= workingArea.Bottom) || ((r.Y - r.Height) < workingArea.Y))
            {
                return buttonHeight;
            }
            return this.m_height;
        }

        /// <summary>
        /// Position of value in the list's Items, or -1 once the list is disposed.
        /// </summary>
        public int IndexOf(object value)
        {
            if (this.DropDown != null)
            {
                return this.DropDown.Items.IndexOf(value);
            }
            return -1;
        }

        /// <summary>
        /// Creates and wires the children. m_panel is docked at the top with the button panel
        /// docked to its right, the edit fills the rest, and the owner-drawn list, hidden until
        /// opened, also fills. Every handler attached here is removed again in Dispose.
        /// </summary>
        private void InitializeComponents()
        {
            this.m_panel = new ComboBoxPanel();
            this.m_panel.Size = new Size(0x80, 0x26);
            this.m_panel.Paint += new PaintEventHandler(this.OnPanel_Paint);
            this.m_panel.MouseDown += new MouseEventHandler(this.OnPanel_MouseDown);
            this.m_panel.MouseUp += new MouseEventHandler(this.OnPanel_MouseUp);
            this.m_panel.MouseMove += new MouseEventHandler(this.OnPanel_MouseMove);
            this.m_panel.MouseLeave += new EventHandler(this.OnPanel_MouseLeave);
            this.m_clientPanel = new ComboBoxPanel();
            this.m_clientPanel.Width = this.BUTTON_WIDTH;
            this.m_clientPanel.Paint += new PaintEventHandler(this.OnClientArea_Paint);
            this.m_clientPanel.MouseDown += new MouseEventHandler(this.OnClientArea_MouseDown);
            this.m_clientPanel.MouseUp += new MouseEventHandler(this.OnClientArea_MouseUp);
            this.m_clientPanel.MouseMove += new MouseEventHandler(this.OnClientArea_MouseMove);
            this.m_clientPanel.MouseLeave += new EventHandler(this.OnClientArea_MouseLeave);
            this.m_panel.Dock = DockStyle.Top;
            this.m_clientPanel.Dock = DockStyle.Right;
            this.m_clientPanel.Anchor = AnchorStyles.Bottom | AnchorStyles.Top | AnchorStyles.Right;
            this.m_panel.Controls.Add(this.m_clientPanel);
            this.m_edit = new MultiLineComboBoxEdit();
            this.m_edit.BorderStyle = BorderStyle.Fixed3D;
            this.m_edit.Multiline = true;
            this.m_edit.LostFocus += new EventHandler(this.OnEdit_LostFocus);
            this.m_edit.TextChanged += new EventHandler(this.OnEdit_TextChanged);
            this.m_edit.MouseWheel += new MouseEventHandler(this.OnEdit_MouseWheel);
            this.m_edit.KeyDown += new KeyEventHandler(this.OnEdit_KeyDown);
            this.m_edit.Dock = DockStyle.Fill;
            this.m_edit.ScrollBars = ScrollBars.Horizontal;
            this.m_dropDown = new MultiLineComboDropDown();
            // Variable owner drawing makes the list raise MeasureItem per item and DrawItem for
            // painting, both handled below.
            this.m_dropDown.DrawMode = DrawMode.OwnerDrawVariable;
            this.m_dropDown.Visible = false;
            this.m_dropDown.VisibleChanged += new EventHandler(this.OnDropDown_VisibleChanged);
            this.m_dropDown.FontChanged += new EventHandler(this.OnDropDown_FontChanged);
            this.m_dropDown.MeasureItem += new MeasureItemEventHandler(this.OnDropDown_MeasureItem);
            this.m_dropDown.DrawItem += new DrawItemEventHandler(this.OnDropDown_DrawItem);
            this.m_dropDown.SelectionCommitted += new MultiLineComboBox.SelectionCommittedEventHandler(this.OnDropDown_SelectionCommitted);
            this.m_dropDown.KeyUp += new KeyEventHandler(this.OnDropDown_KeyUp);
            base.Controls.Add(this.m_panel);
            base.Controls.Add(this.m_edit);
            this.m_dropDown.Dock = DockStyle.Fill;
            base.Controls.Add(this.m_dropDown);
            // No handle exists yet at this point, so GetPreferredButtonHeight yields 0 here.
            this.m_buttonHeight = this.GetPreferredButtonHeight();
        }

        /// <summary>
        /// Return, Escape and Backspace are left alone. Any other key calls OpenDropDown, which
        /// toggles: the first key opens the list and a key while it is open closes it.
        /// </summary>
        private void OnEdit_KeyDown(object sender, KeyEventArgs e)
        {
            switch (e.KeyCode)
            {
                case Keys.Return:
                case Keys.Escape:
                case Keys.Back:
                    return;
            }
            this.OpenDropDown(false);
        }

        /// <summary>
        /// Repaints only the button rectangle of the button panel after a visual-state change.
        /// </summary>
        private void InvalidateButton()
        {
            if (this.m_clientPanel != null)
            {
                this.m_clientPanel.Invalidate(this.ButtonRectangle);
            }
        }

        /// <summary>
        /// Joins the non-empty entries among the first m_numDisplayLines elements with CRLF,
        /// returning null when there are none. Example: {"a", "", "b"} with 2 display lines gives
        /// "a"; with 3 it gives "a\r\nb".
        /// </summary>
        private string LinesToString(string[] lines)
        {
            string str = null;
            if (lines != null)
            {
                for (int i = 0; (i < lines.Length) && (i < this.m_numDisplayLines); i++)
                {
                    if ((lines[i] != null) && (lines[i].Length > 0))
                    {
                        if ((str != null) && (str.Length > 0))
                        {
                            str = str + "\r\n";
                        }
                        else
                        {
                            // The empty start makes the first non-empty line go in without a
                            // leading separator.
                            str = "";
                        }
                        str = str + lines[i];
                    }
                }
            }
            return str;
        }

        private bool MouseInsideButton()
        {
            return this.ButtonRectangle.Contains(Control.MousePosition);
        }

        /// <summary>
        /// Moves the list selection one step down and mirrors it into the edit. No selection moves
        /// to item 0, and the last item stays selected. Example: with 3 items, index 2 stays 2 and
        /// index 0 becomes 1.
        /// </summary>
        private void NextItem()
        {
            if ((this.DropDown != null) && (this.DropDown.Items.Count != 0))
            {
                int index = 0;
                int selectedIndex = this.DropDown.SelectedIndex;
                if (selectedIndex == -1)
                {
                    index = selectedIndex + 1;
                }
                else if ((selectedIndex + 1) == this.DropDown.Items.Count)
                {
                    index = this.DropDown.Items.Count - 1;
                }
                else
                {
                    index = selectedIndex + 1;
                }
                this.DropDown.SetSelected(index, true);
                this.SetSelection();
            }
        }

        /// <summary>
        /// Repaints the whole control so the background and body fill pick up the new color.
        /// </summary>
        protected override void OnBackColorChanged(EventArgs e)
        {
            base.OnBackColorChanged(e);
            base.Invalidate();
        }

        /// <summary>
        /// Pressing the button only changes its look; the list opens on mouse up.
        /// </summary>
        private void OnClientArea_MouseDown(object sender, MouseEventArgs e)
        {
            this.m_isMouseDown = true;
            this.m_visualState = State.Pressed;
            this.InvalidateButton();
        }

        private void OnClientArea_MouseLeave(object sender, EventArgs e)
        {
            this.m_visualState = State.Normal;
            this.InvalidateButton();
        }

        /// <summary>
        /// The pressed look is kept while the button is held; the hot look is shown only while the
        /// list is closed.
        /// </summary>
        private void OnClientArea_MouseMove(object sender, MouseEventArgs e)
        {
            if (this.m_isMouseDown)
            {
                this.m_visualState = State.Pressed;
                this.InvalidateButton();
            }
            else if (!this.DropDownOpen)
            {
                this.m_visualState = State.Hot;
                this.InvalidateButton();
            }
        }

        /// <summary>
        /// Releasing the mouse opens the list with mouse capture when it is closed and
        /// MouseInsideButton reports the pointer over the button.
        /// </summary>
        private void OnClientArea_MouseUp(object sender, MouseEventArgs e)
        {
            this.m_isMouseDown = false;
            this.m_visualState = State.Hot;
            this.InvalidateButton();
            if (!this.m_dropDownIsOpen && this.MouseInsideButton())
            {
                this.OpenDropDown(true);
            }
        }

        /// <summary>
        /// Chooses between the classic button and the themed flat fill, depending on whether the
        /// application renders with visual styles.
        /// </summary>
        private void OnClientArea_Paint(object sender, PaintEventArgs e)
        {
            State visualState = this.m_visualState;
            if (!Application.RenderWithVisualStyles)
            {
                this.DrawUnthemedButton(e.Graphics);
            }
            else
            {
                this.DrawComboBoxButton(this.m_clientPanel, e.ClipRectangle, visualState, e.Graphics, e.ClipRectangle);
            }
        }

        private void OnDropDown_MeasureItem(object sender, MeasureItemEventArgs e)
        {
            string displayMemberText = this.GetDisplayMemberText(0, this.DropDown.Items[e.Index]);
            SizeF textSize = e.Graphics.MeasureString(displayMemberText, this.Font, this.Width);
            int itemHeight = ((int)textSize.Height) + (this.Margin.Size.Height * 2);
            if (itemHeight > e.ItemHeight)
            {
                e.ItemHeight = itemHeight;
            }
        }

        /// <summary>
        /// Draws up to three text rows per entry. Rows at or past m_numDisplayLines get no
        /// display-member text and no fallback, so they stay blank.
        /// </summary>
        private void OnDropDown_DrawItem(object sender, DrawItemEventArgs e)
        {
            if (e.Index != -1)
            {
                e.DrawBackground();
                e.DrawFocusRectangle();
                for (int i = 0; i < 3; i++)
                {
                    string displayMemberText = this.GetDisplayMemberText(i, this.DropDown.Items[e.Index]);
                    // Without a display-member value, the row falls back to the matching line of
                    // the item's ToString, split on CRLF, CR or LF. Example: "A\nB\nC" with 2
                    // display lines draws A and B.
                    if (((displayMemberText == null) || (displayMemberText.Length <= 0)) && (i < this.m_numDisplayLines))
                    {
                        string[] itemLines = this.DropDown.Items[e.Index].ToString().Split(new string[] { "\r\n", "\r", "\n" }, StringSplitOptions.None);
                        displayMemberText = (itemLines.Length > i) ? itemLines[i] : null;
                    }
                    SolidBrush brush = new SolidBrush(this.ForeColor);
                    // Selected entries use the highlight text color so they stay readable on the
                    // highlight background drawn by DrawBackground.
                    if ((e.State & DrawItemState.Selected) == DrawItemState.Selected)
                    {
                        brush = new SolidBrush(SystemColors.HighlightText);
                    }
                    if ((displayMemberText != null) && (displayMemberText.Length > 0))
                    {
                        // Each row is offset by one font height below the previous one, starting
                        // half the vertical margin below the entry's top.
                        e.Graphics.DrawString(displayMemberText, this.Font, brush, (float)(e.Bounds.X + this.Margin.Size.Width), (float)(e.Bounds.Y + (this.Margin.Size.Height / 2) + (i * this.Font.Height)));
                    }
                }
            }
        }

        private void OnDropDown_FontChanged(object sender, EventArgs e)
        {
            this.RecalculateDropDownItemHeight();
        }

        /// <summary>
        /// Return commits and closes the list, then copies the selection into the edit. Up and Down
        /// only copy the selection the list has already moved. Escape goes to ProcessKeys, which
        /// acts only in the DropDownList style.
        /// </summary>
        private void OnDropDown_KeyUp(object sender, KeyEventArgs e)
        {
            if (e.KeyCode == Keys.Return)
            {
                this.CloseDropDown(true);
                this.m_edit.SelectAll();
                this.SetSelection();
            }
            else if ((e.KeyCode == Keys.Up) || (e.KeyCode == Keys.Down))
            {
                this.SetSelection();
            }
            else if (e.KeyCode == Keys.Escape)
            {
                this.ProcessKeys(e.KeyCode);
            }
        }

        /// <summary>
        /// Runs only on the list's own UI thread. Assigning SelectedIndex already calls
        /// SetSelection, so the edit text is written again by the next line.
        /// </summary>
        private void OnDropDown_SelectionCommitted(object sender, SelectionCommittedEventArgs e)
        {
            if ((this.DropDown != null) && !this.DropDown.InvokeRequired)
            {
                this.SelectedIndex = this.DropDown.SelectedIndex;
                this.SetSelection();
            }
        }

        /// <summary>
        /// Any way the list becomes hidden, including losing focus, ends in a committing close,
        /// keeping m_dropDownIsOpen in step with the list's visibility.
        /// </summary>
        private void OnDropDown_VisibleChanged(object sender, EventArgs e)
        {
            if (!this.m_dropDown.Visible)
            {
                this.CloseDropDown(true);
            }
        }

        /// <summary>
        /// When the edit loses focus, its text is normalised through StringToLines and
        /// LinesToString and compared with the raw text stripped of CR and LF. Example: "a\r\nb"
        /// normalises to "a\r\nb", which differs from "ab", so the branch runs; "abc" matches and
        /// nothing changes.
        /// </summary>
        private void OnEdit_LostFocus(object sender, EventArgs e)
        {
            string[] lines = this.StringToLines(this.m_edit.Text);
            string text = this.LinesToString(lines);
            string unbrokenText = "";
            if ((this.m_edit.Text != null) && (this.m_edit.Text.Length > 0))
            {
                for (int i = 0; i < this.m_edit.Text.Length; i++)
                {
                    if ((this.m_edit.Text[i] != '\n') && (this.m_edit.Text[i] != '\r'))
                    {
                        unbrokenText = unbrokenText + this.m_edit.Text[i];
                    }
                }
            }
            // The branch replaces the items with the split lines and reselects by exact match.
            // m_dirtyText is raised first so SetSelection, reached through Lines and
            // SelectedIndex, does not overwrite the edit during the update. SelectedIndexChanged
            // is then raised.
            if ((this.m_edit.Text != null) && !string.Equals(unbrokenText, text, StringComparison.CurrentCulture))
            {
                this.m_dirtyText = true;
                this.Lines = lines;
                SelectedIndex = this.DropDown.FindStringExact(this.m_edit.Text);
                m_dirtyText = false;
                this.OnSelectedIndexChanged(EventArgs.Empty);
            }
            this.m_dirtyText = false;
        }

        /// <summary>
        /// A positive wheel delta moves to the next item and any other delta to the previous one.
        /// </summary>
        private void OnEdit_MouseWheel(object sender, MouseEventArgs e)
        {
            if (e.Delta > 0)
            {
                this.NextItem();
            }
            else
            {
                this.PreviousItem();
            }
        }

        /// <summary>
        /// Reacts only to text changes made while the edit is unfocused and outside SetSelection,
        /// such as assigning Text from code. The exact-match lookup returns -1 when no item
        /// matches, which clears the selection, and SelectedIndexChanged is raised in either case.
        /// </summary>
        private void OnEdit_TextChanged(object sender, EventArgs e)
        {
            if ((this.m_edit != null) && !this.m_edit.Focused && !this.m_inSetSelection)
            {
                SelectedIndex = this.DropDown.FindStringExact(this.m_edit.Text);
                OnSelectedIndexChanged(EventArgs.Empty);
            }
        }

        /// <summary>
        /// Enabling restores the default colors and the normal look. Disabling switches to the
        /// system control and gray-text colors with the disabled look. The resulting BackColor is
        /// then pushed to every child so the parts match.
        /// </summary>
        protected override void OnEnabledChanged(EventArgs e)
        {
            if (base.Enabled)
            {
                this.BackColor = this.DEFAULT_BACKCOLOR;
                this.ForeColor = this.DEFAULT_FORECOLOR;
                this.m_dropDown.BackColor = this.DEFAULT_BACKCOLOR;
                this.m_visualState = State.Normal;
                this.m_clientPanel.Enabled = true;
            }
            else
            {
                this.BackColor = SystemColors.Control;
                this.ForeColor = SystemColors.GrayText;
                this.m_visualState = State.Disabled;
                this.m_clientPanel.Enabled = false;
            }
            this.m_edit.Enabled = base.Enabled;
            this.m_dropDown.Enabled = base.Enabled;
            if (this.m_clientPanel != null)
            {
                this.m_clientPanel.BackColor = this.BackColor;
            }
            if (this.m_edit != null)
            {
                this.m_edit.BackColor = this.BackColor;
            }
            if (this.m_dropDown != null)
            {
                this.m_dropDown.BackColor = this.BackColor;
            }
            if (this.m_panel != null)
            {
                this.m_panel.BackColor = this.BackColor;
            }
            base.Invalidate();
        }

        /// <summary>
        /// The new font changes the line heights, so the control height is recomputed at once.
        /// </summary>
        protected override void OnFontChanged(EventArgs e)
        {
            base.OnFontChanged(e);
            base.Height = this.GetPreferredHeight();
        }

        protected override void OnForeColorChanged(EventArgs e)
        {
            base.OnForeColorChanged(e);
        }

        /// <summary>
        /// Focus given to the container is passed on to the edit, which does the actual text entry.
        /// </summary>
        protected override void OnGotFocus(EventArgs e)
        {
            base.OnGotFocus(e);
            if (!this.m_edit.Focused)
            {
                this.m_edit.Focus();
            }
        }

        /// <summary>
        /// Height is recomputed before the base layout so docked children are arranged for the
        /// final size. Setting ActiveControl afterwards makes the edit the focus target within the
        /// container.
        /// </summary>
        protected override void OnLayout(LayoutEventArgs levent)
        {
            base.Height = this.GetPreferredHeight();
            base.OnLayout(levent);
            this.ActiveControl = this.m_edit;
        }

        /// <summary>
        /// Edit styling is reset unless the pointer is over the button, so a click on the button
        /// does not restyle the edit first. Clearing ActiveControl drops the remembered inner
        /// focus.
        /// </summary>
        protected override void OnLostFocus(EventArgs e)
        {
            base.OnLostFocus(e);
            if (this.m_edit.Focused)
            {
                this.m_edit.SelectAll();
            }
            if (!this.MouseInsideButton())
            {
                this.SetEditPanelVisibility();
            }
            this.ActiveControl = null;
        }

        protected override void OnMouseDown(MouseEventArgs e)
        {
            base.OnMouseDown(e);
        }

        protected override void OnMouseLeave(EventArgs e)
        {
            base.OnMouseLeave(e);
        }

        protected override void OnMouseMove(MouseEventArgs e)
        {
            base.OnMouseMove(e);
        }

        protected override void OnMouseUp(MouseEventArgs e)
        {
            base.OnMouseUp(e);
        }

        protected override void OnMouseWheel(MouseEventArgs e)
        {
            base.OnMouseWheel(e);
        }

        /// <summary>
        /// BackColor is forced fully opaque before filling, so a translucent color is painted as
        /// its solid form over the whole client area.
        /// </summary>
        protected override void OnPaintBackground(PaintEventArgs e)
        {
            base.OnPaintBackground(e);
            Color baseColor = this.BackColor;
            if (baseColor.A != 0xff)
            {
                baseColor = Color.FromArgb(0xff, baseColor);
            }
            using (SolidBrush brush = new SolidBrush(baseColor))
            {
                e.Graphics.FillRectangle(brush, base.ClientRectangle);
            }
            if (Application.RenderWithVisualStyles)
            {
                this.DrawComboBoxBody(this, e.Graphics, e.ClipRectangle, this.m_visualState);
            }
        }

        /// <summary>
        /// A click on the panel puts the keyboard focus in the edit.
        /// </summary>
        private void OnPanel_MouseDown(object sender, MouseEventArgs e)
        {
            this.m_edit.Select();
        }

        private void OnPanel_MouseLeave(object sender, EventArgs e)
        {
            if (this.m_visualState == State.Hot)
            {
                this.m_visualState = State.Normal;
            }
            this.InvalidateButton();
        }

        /// <summary>
        /// Hovering the panel also selects the edit, and a normal look turns hot; pressed and
        /// disabled looks are left unchanged.
        /// </summary>
        private void OnPanel_MouseMove(object sender, MouseEventArgs e)
        {
            this.m_edit.Select();
            if (this.m_visualState == State.Normal)
            {
                this.m_visualState = State.Hot;
            }
            this.InvalidateButton();
        }

        private void OnPanel_MouseUp(object sender, MouseEventArgs e)
        {
            if (this.m_visualState == State.Hot)
            {
                this.m_visualState = State.Normal;
            }
            this.InvalidateButton();
        }

        private void OnPanel_Paint(object sender, PaintEventArgs e)
        {
            if (Application.RenderWithVisualStyles)
            {
                this.DrawComboBoxBody(this, e.Graphics, e.ClipRectangle, this.m_visualState);
            }
        }

        /// <summary>
        /// Keeps the button strip at the system scroll bar width whatever the new size, then
        /// refreshes the list item height.
        /// </summary>
        protected override void OnResize(EventArgs e)
        {
            base.OnResize(e);
            if (this.m_clientPanel != null)
            {
                this.m_clientPanel.Width = this.BUTTON_WIDTH;
            }
            this.RecalculateDropDownItemHeight();
        }

        /// <summary>
        /// Right-to-left layout moves the button strip to the left edge and places the edit beside
        /// it; left-to-right docks the strip back on the right.
        /// </summary>
        protected override void OnRightToLeftChanged(EventArgs e)
        {
            base.OnRightToLeftChanged(e);
            if (base.RightToLeft == RightToLeft.Yes)
            {
                this.m_clientPanel.Location = new Point(0, 0);
                this.m_clientPanel.Dock = DockStyle.Left;
                this.m_edit.Location = new Point(this.m_clientPanel.Width, 0);
                this.m_edit.RightToLeft = RightToLeft.Yes;
            }
            else
            {
                this.m_clientPanel.Dock = DockStyle.Right;
                this.m_edit.Location = new Point(0, 0);
                this.m_edit.RightToLeft = RightToLeft.No;
            }
        }

        /// <summary>
        /// Subscribers whose target is a control needing Invoke are queued with BeginInvoke on that
        /// control's thread and removed from the local list. The remaining ones, including static
        /// handlers with no target, run synchronously afterwards in list order.
        /// </summary>
        protected virtual void OnSelectedIndexChanged(EventArgs e)
        {
            Delegate[] invocationList = null;
            if (this.SelectedIndexChanged != null)
            {
                invocationList = this.SelectedIndexChanged.GetInvocationList();
                for (int i = 0; i < invocationList.Length; i++)
                {
                    if (invocationList[i].Target is ISynchronizeInvoke)
                    {
                        ISynchronizeInvoke invoke = (ISynchronizeInvoke)invocationList[i].Target;
                        if (invoke.InvokeRequired)
                        {
                            object[] objArray = new object[] { this, e };
                            invoke.BeginInvoke(invocationList[i], objArray);
                            invocationList[i] = null;
                        }
                    }
                }
                for (int j = 0; j < invocationList.Length; j++)
                {
                    if (invocationList[j] != null)
                    {
                        EventHandler handler = (EventHandler)invocationList[j];
                        handler(this, e);
                    }
                }
            }
        }

        /// <summary>
        /// A change in system preferences can change fonts or metrics, so the list item height is
        /// recalculated.
        /// </summary>
        private void OnSystemEvents_UserPreferenceChanged(object sender, UserPreferenceChangedEventArgs e)
        {
            this.RecalculateDropDownItemHeight();
        }

        /// <summary>
        /// Toggles the list: when it is already open this closes it. Opening preselects the current
        /// SelectedIndex, computes the list's screen rectangle, decides whether it must open
        /// upward, then shows it. With setCapture, mouse input goes to the list until released.
        /// </summary>
        private void OpenDropDown(bool setCapture)
        {
            if (!this.m_dropDownIsOpen)
            {
                if (this.m_dropDown != null)
                {
                    if ((this.m_dropDown.Items != null) && (this.m_dropDown.Items.Count != 0) && (this.SelectedIndex != -1))
                    {
                        this.m_dropDown.SetSelected(this.SelectedIndex, true);
                    }
                    // The list is hidden while it is positioned, so it is shown only after its
                    // docking is settled.
                    this.m_dropDown.Visible = false;
                    Rectangle bounds = new Rectangle();
                    // The DropDown style measures from the edit panel's height, the DropDownList
                    // style from a single list item's height.
                    if (this.DropDownStyle == MultiLineComboBoxStyle.DropDown)
                    {
                        bounds = new Rectangle(0, 0, base.Width - 1, this.m_panel.Height - 1);
                    }
                    else
                    {
                        bounds = new Rectangle(0, 0, base.Width - 1, this.m_dropDown.ItemHeight - 1);
                    }
                    Rectangle listBounds = this.RectangleToScreen(bounds);
                    Size size = TextRenderer.MeasureText("Some String", this.Font);
                    int linesHeight = (((size.Height - 1) + this.Margin.Top) + this.Margin.Bottom + SystemInformation.BorderSize.Height) * this.m_numDisplayLines;
                    // Example: with ItemHeight 30 and 3 items, the first term is 89. The second
                    // term is linesHeight * 3 + 4, and the larger one is used.
                    listBounds.Height = Math.Max(((this.m_dropDown.ItemHeight * this.m_maxDropDownItems) + 0) - 1, (linesHeight * this.m_maxDropDownItems) + 4);
                    // One border width is added when drop shadows are off.
                    listBounds.Width += SystemInformation.IsDropShadowEnabled ? 0 : SystemInformation.BorderSize.Width;
                    // Seed rectangle used only for the first comparison: a 1x1 area at a fixed
                    // point.
                    Rectangle bestBounds = new Rectangle(new Point(0x2710, 0x2710), new Size(1, 1));
                    Rectangle workingArea = Screen.FromControl(this).WorkingArea;
                    int bestScreen = -1;
                    // Only non-primary screens are scanned; a screen is taken when its working
                    // area overlaps the list rectangle by more height than it overlaps the current
                    // bestBounds.
                    for (int i = 0; i < Screen.AllScreens.Length; i++)
                    {
                        if (!Screen.AllScreens[i].Primary)
                        {
                            workingArea = Screen.AllScreens[i].WorkingArea;
                            if (workingArea.IntersectsWith(listBounds))
                            {
                                Rectangle listPart = Rectangle.Intersect(workingArea, listBounds);
                                Rectangle bestPart = Rectangle.Intersect(workingArea, bestBounds);
                                if (listPart.Height > bestPart.Height)
                                {
                                    bestScreen = i;
                                    bestBounds = listBounds;
                                }
                            }
                        }
                    }
                    // Without a match on a non-primary screen, the screen holding the control
                    // decides the direction.
                    if (bestScreen == -1)
                    {
                        workingArea = Screen.FromControl(this).WorkingArea;
                    }
                    else
                    {
                        workingArea = Screen.AllScreens[bestScreen].WorkingArea;
                    }
                    // Example: a list reaching y 1100 on a working area ending at 1040 opens
                    // upward and is docked to the bottom.
                    this.m_openUpwards = listBounds.Bottom > workingArea.Bottom;
                    if (this.m_openUpwards)
                    {
                        this.m_dropDown.Dock = DockStyle.Bottom;
                    }
                    else
                    {
                        this.m_dropDown.Dock = DockStyle.Fill;
                    }
                    this.m_dropDown.Visible = true;
                    if (setCapture)
                    {
                        this.m_dropDown.Capture = true;
                    }
                    this.m_dropDownIsOpen = true;
                    // The handle is cached so the list's CreateParams names this control as parent
                    // the next time the list's handle is created.
                    if (base.Handle != IntPtr.Zero)
                    {
                        this.m_dropDown.CacheControlParent(base.Handle);
                    }
                    // In the DropDown style the edit panel is raised above the list and its text
                    // selected, so typing replaces the current text.
                    if (this.DropDownStyle == MultiLineComboBoxStyle.DropDown)
                    {
                        this.m_panel.BringToFront();
                        this.m_edit.SelectAll();
                    }
                }
            }
            else
            {
                this.CloseDropDown(false);
            }
        }

        /// <summary>
        /// Moves the selection one step up and mirrors it into the edit; index 0 and no selection
        /// both end at item 0.
        /// </summary>
        private void PreviousItem()
        {
            if ((this.DropDown != null) && (this.DropDown.Items.Count != 0))
            {
                int index = 0;
                int selectedIndex = this.DropDown.SelectedIndex;
                if (selectedIndex > 0)
                {
                    index = selectedIndex - 1;
                }
                else
                {
                    index = 0;
                }
                this.DropDown.SetSelected(index, true);
                this.SetSelection();
            }
        }

        /// <summary>
        /// While the list is closed, dialog keys are first passed to ProcessKeys, and the base
        /// handling always runs afterwards.
        /// </summary>
        protected override bool ProcessDialogKey(Keys keyData)
        {
            if (!this.DropDownOpen)
            {
                this.ProcessKeys(keyData);
            }
            return base.ProcessDialogKey(keyData);
        }

        /// <summary>
        /// Keyboard navigation applies only in the DropDownList style. Page Up and Page Down move a
        /// single item, the same as the arrow keys. Escape closes the list and copies the selection
        /// into the edit.
        /// </summary>
        private void ProcessKeys(Keys keyCode)
        {
            if (this.DropDownStyle == MultiLineComboBoxStyle.DropDownList)
            {
                switch (keyCode)
                {
                    case Keys.Return:
                        this.CloseDropDown(true);
                        this.m_edit.SelectAll();
                        this.SetSelection();
                        return;

                    case Keys.Prior:
                        this.PreviousItem();
                        return;

                    case Keys.Next:
                        this.NextItem();
                        return;

                    case Keys.Down:
                        this.NextItem();
                        return;

                    case Keys.Up:
                        this.PreviousItem();
                        return;

                    case Keys.Escape:
                        this.CloseDropDown(false);
                        this.SetSelection();
                        return;
                }
            }
        }

        /// <summary>
        /// Resizes the edit panel to a fixed width of 128 and a height from a system parameter
        /// query. It then sets the list item height to DisplayLines font heights plus 4. Example: 2
        /// lines at font height 13 give 30. The item height is assigned only when it changes.
        /// </summary>
        private void RecalculateDropDownItemHeight()
        {
            int lpvParam = 0;
            NativeMethods.SystemParametersInfo(0x48, 0, ref lpvParam, 0);
            this.m_panel.Size = new Size(0x80, lpvParam);
            if (!this.m_dropDown.IsDisposed)
            {
                int itemHeight = (this.m_numDisplayLines * this.Font.Height) + 4;
                if (itemHeight != this.m_dropDown.ItemHeight)
                {
                    this.m_dropDown.ItemHeight = itemHeight;
                }
            }
        }

        /// <summary>
        /// Designer reset for BackColor; together with ShouldSerializeBackColor it treats
        /// DEFAULT_BACKCOLOR as the default.
        /// </summary>
        [EditorBrowsable(EditorBrowsableState.Never)]
        public override void ResetBackColor()
        {
            this.BackColor = this.DEFAULT_BACKCOLOR;
            base.Invalidate();
        }

        [EditorBrowsable(EditorBrowsableState.Never)]
        public override void ResetForeColor()
        {
            this.ForeColor = this.DEFAULT_FORECOLOR;
            base.Invalidate();
        }

        /// <summary>
        /// A request that changes the height is replaced by GetPreferredHeight, so callers cannot
        /// set an arbitrary height. The final height is stored in m_height for GetPreferredHeight's
        /// fallback.
        /// </summary>
        protected override void SetBoundsCore(int x, int y, int width, int height, BoundsSpecified specified)
        {
            if (((specified & BoundsSpecified.Height) == BoundsSpecified.Height) && (base.Height != height))
            {
                height = this.GetPreferredHeight();
            }
            this.m_height = height;
            base.SetBoundsCore(x, y, width, height, specified);
        }

        /// <summary>
        /// Styles the edit after a selection change or focus loss. The DropDown style takes the
        /// control's BackColor. DropDownList centers the text when an item is selected, and
        /// otherwise aligns it to the reading direction.
        /// </summary>
        private void SetEditPanelVisibility()
        {
            if (this.DropDownStyle == MultiLineComboBoxStyle.DropDown)
            {
                this.m_edit.BackColor = this.BackColor;
            }
            else if (this.SelectedIndex != -1)
            {
                this.m_edit.BackColor = this.DEFAULT_BACKCOLOR;
                this.m_edit.TextAlign = HorizontalAlignment.Center;
            }
            else
            {
                this.m_edit.BackColor = this.DEFAULT_BACKCOLOR;
                this.m_edit.BackColor = this.BackColor;
                this.m_edit.TextAlign = this.m_edit.RightToLeft == RightToLeft.No ? HorizontalAlignment.Left : HorizontalAlignment.Right;
            }
        }

        /// <summary>
        /// Copies the selected item into the edit, one line per display line joined by CRLF, unless
        /// m_dirtyText is set, the list is empty or nothing is selected. The edit styling is
        /// refreshed in every case.
        /// </summary>
        private void SetSelection()
        {
            if (!this.m_dirtyText && (this.Items.Count != 0) && (this.SelectedIndex != -1))
            {
                this.m_inSetSelection = true;
                for (int i = 0; i < this.m_numDisplayLines; i++)
                {
                    if (i > 0)
                    {
                        this.m_edit.Text = this.m_edit.Text + "\r\n";
                    }
                    else
                    {
                        this.m_edit.Text = "";
                    }
                    string displayMemberText = this.GetDisplayMemberText(i, this.DropDown.Items[this.SelectedIndex]);
                    // Without a display-member value, the item's ToString is split on single CR
                    // and LF characters, and segment i is taken when it exists. A CRLF pair
                    // therefore yields an empty segment between its two parts.
                    if (((displayMemberText == null) || (displayMemberText.Length <= 0)) && (this.SelectedIndex != -1))
                    {
                        displayMemberText = this.DropDown.Items[this.SelectedIndex].ToString();
                        char[] separator = new char[] { '\r', '\n' };
                        string[] strArray = displayMemberText.Split(separator);
                        if ((strArray != null) && (strArray.Length > i))
                        {
                            displayMemberText = strArray[i];
                        }
                    }
                    if ((displayMemberText != null) && (displayMemberText.Length > 0))
                    {
                        this.m_edit.Text = this.m_edit.Text + displayMemberText;
                    }
                    this.m_dirtyText = false;
                }
                this.m_inSetSelection = false;
            }
            this.SetEditPanelVisibility();
        }

        /// <summary>
        /// Designer serialization writes BackColor only when it differs from DEFAULT_BACKCOLOR.
        /// </summary>
        [EditorBrowsable(EditorBrowsableState.Never)]
        protected virtual bool ShouldSerializeBackColor()
        {
            return (this.BackColor != this.DEFAULT_BACKCOLOR);
        }

        [EditorBrowsable(EditorBrowsableState.Never)]
        protected virtual bool ShouldSerializeForeColor()
        {
            return (this.ForeColor != this.DEFAULT_FORECOLOR);
        }

        /// <summary>
        /// Splits text at CRLF, CR or LF into an array of MaxDropDownItems * DisplayLines slots.
        /// Only the first MaxDropDownItems slots are filled; the rest stay null. Breaks are
        /// searched only within that many leading characters, and everything after the last break
        /// found becomes one entry. Example: "a\r\nb" gives {"a","b",null,null,null,null}.
        /// </summary>
        private string[] StringToLines(string text)
        {
            ArrayList list = new ArrayList();
            if (text != null)
            {
                int length = 0;
                if (text != null)
                {
                    length = text.Length;
                }
                int index = 0;
                for (int i = 0; (i < length) && (i < (this.m_maxDropDownItems * this.m_numDisplayLines)); i++)
                {
                    char ch = text[i];
                    if ((ch == '\r') || (ch == '\n'))
                    {
                        string str = text.Substring(index, i - index);
                        // A CR directly followed by LF is consumed as one break.
                        if (ch == '\r')
                        {
                            index = i + 1;
                            if (index < length)
                            {
                                if (text[index] == '\n')
                                {
                                    index++;
                                }
                            }
                        }
                        else
                        {
                            index = i + 1;
                        }
                        list.Add(str);
                        // Scanning resumes just past the break; the loop's own increment then adds
                        // one more.
                        i = index;
                    }
                }
                if (index < length)
                {
                    list.Add(text.Substring(index));
                }
            }
            // With null text every slot stays null.
            string[] strArray = new string[this.m_maxDropDownItems * this.m_numDisplayLines];
            for (int j = 0; (j < list.Count) && (j < this.m_maxDropDownItems); j++)
            {
                strArray[j] = (string)list[j];
            }
            return strArray;
        }

        /// <summary>
        /// Selection members below pass straight through to the inner edit.
        /// </summary>
        public void SelectAll()
        {
            this.m_edit.SelectAll();
        }

        public int SelectionLength()
        {
            return this.m_edit.SelectionLength;
        }

        public int SelectionStart
        {
            get
            {
                return this.m_edit.SelectionStart;
            }
            set
            {
                this.m_edit.SelectionStart = value;
            }
        }

        /// <summary>
        /// Reads fall back to None once the edit is disposed, and writes are then ignored.
        /// </summary>
        public ScrollBars ScrollBars
        {
            get
            {
                if ((this.m_edit != null) && !this.m_edit.IsDisposed)
                {
                    return this.m_edit.ScrollBars;
                }
                return ScrollBars.None;
            }
            set
            {
                if ((this.m_edit != null) && !this.m_edit.IsDisposed)
                {
                    this.m_edit.ScrollBars = value;
                }
            }
        }

        /// <summary>
        /// Bindings resolve against the list's context, because the list holds the DataSource; null
        /// once the list is disposed.
        /// </summary>
        public override BindingContext BindingContext
        {
            get
            {
                if ((this.DropDown != null) && !this.DropDown.IsDisposed)
                {
                    return this.DropDown.BindingContext;
                }
                return null;
            }
        }

        /// <summary>
        /// The button area in the button panel's coordinates, inset by 1 pixel at the top and 3
        /// pixels in height. Example: a panel at Left 100 and width 17 gives x 100, width 16 in
        /// left-to-right layout; right-to-left starts at Left + 1.
        /// </summary>
        private Rectangle ButtonRectangle
        {
            get
            {
                if (this.m_clientPanel != null)
                {
                    if (this.RightToLeft == RightToLeft.Yes)
                    {
                        return new Rectangle(this.m_clientPanel.Left + 1, 1, this.BUTTON_WIDTH - 1, this.m_clientPanel.Height - 3);
                    }
                    return new Rectangle((this.m_clientPanel.Left + this.m_clientPanel.Width) - this.BUTTON_WIDTH, 1, this.BUTTON_WIDTH - 1, this.m_clientPanel.Height - 3);
                }
                return Rectangle.Empty;
            }
        }

        [Category("Data")]
        [RefreshProperties(RefreshProperties.Repaint), DefaultValue((string)null), TypeConverter("System.Windows.Forms.Design.DataSourceConverter, System.Design")]
        public object DataSource
        {
            get
            {
                if ((this.DropDown != null) && !this.DropDown.IsDisposed)
                {
                    return this.DropDown.DataSource;
                }
                return null;
            }
            // SetSelection runs before the assignment and again after it, so the edit reflects the
            // new source's selection.
            set
            {
                if ((this.DropDown != null) && !this.DropDown.IsDisposed)
                {
                    this.SetSelection();
                    this.DropDown.DataSource = value;
                    this.SetSelection();
                    base.Invalidate();
                }
            }
        }

        /// <summary>
        /// Matches DEFAULT_HEIGHT, though SetBoundsCore replaces any height change with
        /// GetPreferredHeight.
        /// </summary>
        protected override Size DefaultSize
        {
            get
            {
                return new Size(100, 34);
            }
        }

        [Category("Appearance"), Description("The number of lines of text to display in the text area(not implemented)"), DefaultValue(DEFAULT_DISPLAY_LINES)]
        public int DisplayLines
        {
            get
            {
                return this.m_numDisplayLines;
            }
            // Only stores the count; the other members read it the next time they run, and the
            // setter causes no relayout or repaint.
            set
            {
                this.m_numDisplayLines = value;
            }
        }

        [Category("Data"), Editor("System.Windows.Forms.Design.DataMemberFieldEditor, System.Design", "System.Drawing.Design.UITypeEditor, System.Drawing"), Bindable(true), DefaultValue("")]
        public string[] DisplayMembers
        {
            get
            {
                return this.m_displayMembers;
            }
            set
            {
                this.m_displayMembers = value;
            }
        }

        [Category("Appearance"), DefaultValue(DEFAULT_DROPDOWN_DISPLAY_LINES), Description("The number of lines of text to display per item in the drop-down (not implemented)")]
        public int DropDownDisplayLines
        {
            get
            {
                if (this.DropDown != null)
                {
                    return this.DropDown.LinesPerItem;
                }
                return DEFAULT_DROPDOWN_DISPLAY_LINES;
            }
            // LinesPerItem first sets the item height from the parent height divided by the line
            // count. RecalculateDropDownItemHeight then overwrites it with DisplayLines font
            // heights plus 4, so the latter value is the one kept.
            set
            {
                if (this.DropDown != null)
                {
                    this.DropDown.LinesPerItem = value;
                }
                this.RecalculateDropDownItemHeight();
            }
        }

        private bool DropDownOpen
        {
            get
            {
                return this.m_dropDownIsOpen;
            }
        }

        /// <summary>
        /// Read by OpenDropDown, ProcessKeys and SetEditPanelVisibility; the setter stores it
        /// without relayout.
        /// </summary>
        [Category("Appearance"), DefaultValue(0)]
        public MultiLineComboBoxStyle DropDownStyle
        {
            get
            {
                return this.m_style;
            }
            set
            {
                this.m_style = value;
            }
        }

        /// <summary>
        /// The list's live item collection, so changes made through it show up in the list
        /// directly; null after disposal.
        /// </summary>
        [Category("Data"), Editor("System.Windows.Forms.Design.StringCollectionEditor", typeof(UITypeEditor)), DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
        public ListBox.ObjectCollection Items
        {
            get
            {
                if ((this.DropDown != null) && !this.DropDown.IsDisposed)
                {
                    return this.DropDown.Items;
                }
                return null;
            }
        }

        [Localizable(true), Category("Appearance"), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Description("The lines of text as an array of String values"), Editor("System.Windows.Forms.Design.StringArrayEditor, System.Windows.Forms.Design", typeof(UITypeEditor))]
        public string[] Lines
        {
            // Items are returned as their ToString values. A list holding only one empty string
            // yields a one-element array with a null entry, and an empty list yields a zero-length
            // array.
            get
            {
                if (this.DropDown != null)
                {
                    if ((this.DropDown.Items != null) && (this.DropDown.Items.Count != 0))
                    {
                        string[] strArray = new string[this.DropDown.Items.Count];
                        if ((this.DropDown.Items.Count != 1) || (this.DropDown.Items[0] as string != string.Empty))
                        {
                            for (int j = 0; j < this.DropDown.Items.Count; j++)
                            {
                                strArray[j] = this.DropDown.Items[j].ToString();
                            }
                        }
                        return strArray;
                    }
                }
                return new string[0];
            }
            // value must not be null, since its Length is read. A single empty string clears the
            // items and the edit text. Otherwise null or empty entries become string.Empty and
            // replace all items. The edit text is cleared while m_dirtyText is set.
            set
            {
                // At this point any SetSelection call with m_dirtyText set from a caller, such as
                // OnEdit_LostFocus, only restyles the edit.
                this.SetSelection();
                if ((value.Length == 1) && (value[0] == string.Empty))
                {
                    this.DropDown.Items.Clear();
                    this.m_dirtyText = true;
                    this.m_edit.Text = string.Empty;
                    this.m_dirtyText = false;
                }
                else
                {
                    string[] strArray = new string[value.Length];
                    for (int i = 0; i < value.Length; i++)
                    {
                        if ((value[i] == null) || (value[i].Length == 0))
                        {
                            strArray[i] = string.Empty;
                        }
                        else
                        {
                            strArray[i] = value[i];
                        }
                    }
                    this.DropDown.Items.Clear();
                    this.DropDown.Items.AddRange(strArray);
                    this.m_dirtyText = true;
                    this.m_edit.Text = string.Empty;
                    if ((this.Items.Count == 0) || (this.SelectedIndex == -1))
                    {
                        this.m_edit.Text = string.Empty;
                    }
                    else if (!(base.Visible || (this.m_panel == null)))
                    {
                        this.Size = new Size(this.m_panel.Size.Width, this.m_panel.Size.Height);
                    }
                    else
                    {
                        this.SetSelection();
                    }
                    this.SetEditPanelVisibility();
                    this.m_dirtyText = false;
                    base.Invalidate();
                }
            }
        }

        /// <summary>
        /// Used both in the list height calculations and as part of StringToLines' slot count; the
        /// setter does nothing else.
        /// </summary>
        [DefaultValue(DEFAULT_MAX_DROPDOWN_ITEMS), Category("Behavior"), Description("The maximum number of entries to display in the drop-down list")]
        public int MaxDropDownItems
        {
            get
            {
                return this.m_maxDropDownItems;
            }
            set
            {
                this.m_maxDropDownItems = value;
            }
        }

        [Category("Behavior"), DefaultValue(MAX_LENGTH_DEFAULT), Localizable(true), Description("Specifies the maximum number of characters that can be edited into the edit control")]
        public int MaxLength
        {
            get
            {
                return this.m_edit.MaxLength;
            }
            set
            {
                this.m_edit.MaxLength = value;
            }
        }

        [Browsable(false), Bindable(true), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public int SelectedIndex
        {
            get
            {
                if ((this.DropDown != null) && !this.DropDown.IsDisposed)
                {
                    return this.DropDown.SelectedIndex;
                }
                return -1;
            }
            // The list validates the index; -1 clears the selection. SetSelection then copies the
            // new item into the edit.
            set
            {
                if ((this.DropDown != null) && !this.DropDown.IsDisposed)
                {
                    this.DropDown.SelectedIndex = value;
                    this.SetSelection();
                }
            }
        }

        [Bindable(true), Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public object SelectedItem
        {
            get
            {
                if ((this.DropDown != null) && !this.DropDown.IsDisposed)
                {
                    return this.DropDown.SelectedItem;
                }
                return null;
            }
            // The list finds and selects the item, and SetSelection copies it into the edit.
            set
            {
                if ((this.DropDown != null) && !this.DropDown.IsDisposed)
                {
                    this.DropDown.SelectedItem = value;
                    this.SetSelection();
                }
            }
        }

        public override string Text
        {
            get
            {
                if ((this.m_edit != null) && !this.m_edit.IsDisposed)
                {
                    return this.m_edit.Text;
                }
                return null;
            }
            // Writes go to the edit, so when it is unfocused OnEdit_TextChanged selects the
            // exactly matching item and raises SelectedIndexChanged.
            set
            {
                if ((this.m_edit != null) && !this.m_edit.IsDisposed)
                {
                    this.m_edit.Text = value;
                }
            }
        }

        /// <summary>
        /// Every member that goes through this getter gets null once the list is disposed, which is
        /// why they test it first.
        /// </summary>
        private MultiLineComboDropDown DropDown
        {
            get
            {
                if ((this.m_dropDown != null) && !this.m_dropDown.IsDisposed)
                {
                    return this.m_dropDown;
                }
                return null;
            }
        }

        /// <summary>
        /// Button variant that cannot take focus.
        /// </summary>
        [ToolboxBitmap(typeof(Button))]
        private class ComboBoxButton : Button
        {
            public ComboBoxButton()
            {
                base.SetStyle(ControlStyles.Selectable, false);
            }
        }

        /// <summary>
        /// UserPaint lets the Paint handlers above draw the panel. Non-selectable panels pass focus
        /// to the edit instead of keeping it on a click.
        /// </summary>
        [ToolboxBitmap(typeof(Panel))]
        private class ComboBoxPanel : Panel
        {
            public ComboBoxPanel()
            {
                base.SetStyle(ControlStyles.UserPaint, true);
                base.SetStyle(ControlStyles.Selectable, false);
            }
        }

        [ToolboxBitmap(typeof(TextBox))]
        private class MultiLineComboBoxEdit : TextBox
        {
            private MultiLineComboBox m_combo;

            public MultiLineComboBoxEdit()
            {
                base.SetStyle(ControlStyles.Selectable, true);
            }

            /// <summary>
            /// Return is treated as an input key only when DropDownOpen is true and the text holds
            /// more than one line; the nested DropDownOpen below returns false, so this override
            /// answers false for Return.
            /// </summary>
            protected override bool IsInputKey(Keys keyData)
            {
                switch (keyData)
                {
                    case Keys.Return:
                        return (this.DropDownOpen && (base.Lines.Length > 1));
                }
                return base.IsInputKey(keyData);
            }

            private bool DropDownOpen
            {
                get
                {
                    return false;
                }
            }
        }

        /// <summary>
        /// Owner-drawn ListBox shown as the drop-down. It commits a selection on mouse actions and
        /// hides itself when it loses focus. Each commit is reported to the combo through
        /// SelectionCommitted.
        /// </summary>
        [ToolboxBitmap(typeof(ListBox))]
        private class MultiLineComboDropDown : ListBox
        {
            private bool m_commitOnMouseUp;
            private IntPtr m_controlParent;
            private bool m_dontClose;
            /// <summary>
            /// Index of the last commit; as an int field it starts at 0, so until the first commit
            /// only an index other than 0 is reported.
            /// </summary>
            private int m_finalSelection;
            private int m_linesPerItem;
            private const int LINES_PER_ITEM = 3;
            public event MultiLineComboBox.SelectionCommittedEventHandler SelectionCommitted;

            public MultiLineComboDropDown()
            {
                this.m_linesPerItem = LINES_PER_ITEM;
            }

            internal void CacheControlParent(IntPtr parent)
            {
                this.m_controlParent = parent;
            }

            /// <summary>
            /// Capture is released before hiding so the mouse is freed. m_dontClose is never set to
            /// true in this class, so a visible list is always hidden.
            /// </summary>
            private void Close()
            {
                if (base.Visible && !this.m_dontClose)
                {
                    if (Capture)
                    {
                        Capture = false;
                    }
                    Visible = false;
                }
            }

            /// <summary>
            /// Does nothing unless the index differs from FinalSelection. FinalSelection is updated
            /// before the event, so a repeated call with the same index is a no-op.
            /// </summary>
            internal void Commit()
            {
                if (this.m_finalSelection != base.SelectedIndex)
                {
                    object selectedItem = base.SelectedItem;
                    this.FinalSelection = base.SelectedIndex;
                    this.OnSelectionCommitted(new MultiLineComboBox.SelectionCommittedEventArgs(this.m_finalSelection, base.SelectedIndex));
                }
            }

            protected override void OnDataSourceChanged(EventArgs e)
            {
                base.OnDataSourceChanged(e);
                base.Parent.Invalidate();
            }

            /// <summary>
            /// Losing focus hides the list, which in turn closes it in the combo through
            /// VisibleChanged. The base handler, and so the LostFocus event, runs only when
            /// m_dontClose is set.
            /// </summary>
            protected override void OnLostFocus(EventArgs e)
            {
                if (!this.m_dontClose)
                {
                    base.Visible = false;
                }
                else
                {
                    base.OnLostFocus(e);
                }
            }

            /// <summary>
            /// A pending commit from hovering a different item is carried out on mouse down and
            /// then cleared.
            /// </summary>
            protected override void OnMouseDown(MouseEventArgs e)
            {
                base.OnMouseDown(e);
                if (this.m_commitOnMouseUp)
                {
                    this.Commit();
                    this.m_commitOnMouseUp = false;
                }
            }

            /// <summary>
            /// Flags a commit when the pointer rests over an entry other than the selected one; the
            /// flag is recomputed on every move.
            /// </summary>
            protected override void OnMouseMove(MouseEventArgs e)
            {
                this.m_commitOnMouseUp = false;
                int index = base.IndexFromPoint(new Point(e.X, e.Y));
                if (index != base.SelectedIndex)
                {
                    this.m_commitOnMouseUp = true;
                }
                base.OnMouseMove(e);
            }

            /// <summary>
            /// Every mouse release commits; Commit itself skips the event when the index has not
            /// changed.
            /// </summary>
            protected override void OnMouseUp(MouseEventArgs e)
            {
                base.OnMouseUp(e);
                this.Commit();
            }

            /// <summary>
            /// Runs only when the list has a parent and is on that parent's thread. It repaints the
            /// combo, hides the list, then notifies subscribers.
            /// </summary>
            private void OnSelectionCommitted(MultiLineComboBox.SelectionCommittedEventArgs e)
            {
                if ((base.Parent != null) && !base.Parent.InvokeRequired)
                {
                    base.Parent.Invalidate();
                    this.Close();
                    if (this.SelectionCommitted != null)
                    {
                        this.SelectionCommitted(this, e);
                    }
                }
            }

            /// <summary>
            /// Window message 0x21 is dropped; every other message goes to the base procedure.
            /// </summary>
            protected override void WndProc(ref Message m)
            {
                if (m.Msg != 0x21)
                {
                    base.WndProc(ref m);
                }
            }

            /// <summary>
            /// Adds fixed style and extended-style bits and sets the cached combo handle as the
            /// native parent when the handle is created.
            /// </summary>
            protected override CreateParams CreateParams
            {
                get
                {
                    CreateParams createParams = base.CreateParams;
                    createParams.Style |= -2147481600;
                    createParams.ExStyle |= 12;
                    createParams.Parent = this.m_controlParent;
                    return createParams;
                }
            }

            internal int FinalSelection
            {
                get
                {
                    return this.m_finalSelection;
                }
                set
                {
                    this.m_finalSelection = value;
                }
            }

            [DefaultValue(LINES_PER_ITEM), Category("Appearance")]
            public int LinesPerItem
            {
                get
                {
                    return this.m_linesPerItem;
                }
                // Values below 1 are clamped to 1. With a parent, the item height becomes the
                // parent height divided by the line count; example: a 90-pixel parent with 3 lines
                // gives 30.
                set
                {
                    if (value < 1)
                    {
                        this.m_linesPerItem = 1;
                    }
                    else
                    {
                        this.m_linesPerItem = value;
                    }
                    if (!base.IsDisposed && (base.Parent != null))
                    {
                        int itemHeight = base.Parent.Height / this.m_linesPerItem;
                        if (itemHeight != base.ItemHeight)
                        {
                            base.ItemHeight = itemHeight;
                        }
                    }
                }
            }
        }

        /// <summary>
        /// Carries the indexes passed by Commit, in the order old then new.
        /// </summary>
        private class SelectionCommittedEventArgs : EventArgs
        {
            private int m_newIndex;
            private int m_oldIndex;

            public SelectionCommittedEventArgs(int oldIndex, int newIndex)
            {
                this.m_oldIndex = oldIndex;
                this.m_newIndex = newIndex;
            }

            public int NewIndex
            {
                get
                {
                    return this.m_newIndex;
                }
            }

            public int OldIndex
            {
                get
                {
                    return this.m_oldIndex;
                }
            }
        }

        private delegate void SelectionCommittedEventHandler(object sender, MultiLineComboBox.SelectionCommittedEventArgs e);

        /// <summary>
        /// Visual states of the button area; only equality comparisons use them.
        /// </summary>
        private enum State
        {
            Disabled = 4,
            Hot = 2,
            Normal = 1,
            Pressed = 3
        }
    }
}
