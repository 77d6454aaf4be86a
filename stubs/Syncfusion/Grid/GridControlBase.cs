// Stand-in for Syncfusion.Windows.Forms.Grid.GridControlBase (Syncfusion Essential Grid is not
// served): a painted Windows Forms grid over a GridModel. It shows the header row/column and
// the cells 1..RowCount x 1..ColCount with their styles, scrolls, keeps a current cell that the
// mouse and keys move, and edits a cell in place in a text box (F2, typing or double click;
// Enter/Tab save, Esc cancels), raising the grid events the subclasses override.
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;

namespace Syncfusion.Windows.Forms.Grid
{
    public enum GridResizeToFitOptions { None, IncludeHeaders, NoShrinkSize, UseDefaults }

    public class GridControlBase : Control
    {
        private readonly GridModel model;
        private readonly GridEditBox editBox;
        private readonly VScrollBar vbar = new VScrollBar();
        private readonly HScrollBar hbar = new HScrollBar();
        /// <summary>
        /// Scrolling starts at row and column 1, and only the header row and column 0 stay in
        /// place. Syncfusion also keeps frozen rows and columns in view, which this stub does not
        /// do.
        /// </summary>
        private int topRow = 1, leftCol = 1;
        private bool editing;
        private Color gridLineColor = Color.FromArgb(208, 215, 229);

        public event EventHandler<GridCurrentCellActivatingEventArgs> CurrentCellActivating;
        public event EventHandler CurrentCellActivated;
        public event EventHandler CurrentCellChanged;
        public event CancelEventHandler CurrentCellStartEditing;
        public event EventHandler CurrentCellAcceptedChanges;
        public event EventHandler<GridCurrentCellMovingEventArgs> CurrentCellMoving;
        public event EventHandler<GridCurrentCellDeactivatedEventArgs> CurrentCellDeactivated;
        public event KeyEventHandler CurrentCellKeyDown;
        public event KeyPressEventHandler CurrentCellKeyPress;
        public event EventHandler<GridCellClickEventArgs> CellClick;
        public event EventHandler<GridCellClickEventArgs> CellDoubleClick;
        public event EventHandler<GridCellClickEventArgs> CheckBoxClick;
        public event EventHandler<GridCellPushButtonClickEventArgs> PushButtonClick;
        public event EventHandler<GridCurrentCellShowingDropDownEventArgs> CurrentCellShowingDropDown;
        public event EventHandler<GridRowColIndexChangedEventArgs> LeftColChanged;
        public event EventHandler<GridRowColIndexChangedEventArgs> TopRowChanged;
        public event EventHandler<GridRowColIndexChangedEventArgs> TopRowIndexChanged;
        public event EventHandler<GridDrawCellEventArgs> DrawCell;
        public event EventHandler<GridPrepareViewStyleInfoEventArgs> PrepareViewStyleInfo;
        public event EventHandler<GridSaveCellInfoEventArgs> SaveCellInfo;
        public event EventHandler<GridQueryNextCurrentCellPositionEventArgs> QueryNextCurrentCellPosition;

        public GridControlBase()
        {
            SetStyle(ControlStyles.AllPaintingInWmPaint | ControlStyles.OptimizedDoubleBuffer | ControlStyles.ResizeRedraw | ControlStyles.UserPaint | ControlStyles.Selectable, true);
            BackColor = SystemColors.Window;
            model = new GridControlModel();
            model.CurrentCell.Grid = this;
            // A cell being edited whose row or column is taken away (RowCount/ColCount lowered) loses its editor unsaved.
            model.Changed += delegate { if (editing && (CurrentCell.RowIndex > RowCount || CurrentCell.ColIndex > ColCount)) EndEdit(false); UpdateScrollBars(); Invalidate(); };
            editBox = new GridEditBox(this);
            TextRenderer = new GridTextBoxCellRenderer(this, new GridTextBoxCellModel(model));
            CellRenderers = new Dictionary<string, GridCellRendererBase>(StringComparer.OrdinalIgnoreCase);
            CellRenderers["TextBox"] = TextRenderer;
            CellRenderers["ComboBox"] = new GridCellComboBoxCellRenderer(this, new GridTextBoxCellModel(model));
            CellModels = new Dictionary<string, GridCellModelBase>(StringComparer.OrdinalIgnoreCase);
            // The built-in models the program asks for by name; a cell given one takes its cell type.
            foreach (string type in new[] { "TextBox", "PushButton", "DateTime" }) CellModels[type + "CellModel"] = new GridCellModelBase(model) { CellType = type };
            vbar.Dock = DockStyle.Right; hbar.Dock = DockStyle.Bottom;
            vbar.Scroll += delegate { TopRowIndex = vbar.Value; };
            hbar.Scroll += delegate { LeftColIndex = hbar.Value; };
            Controls.Add(editBox); Controls.Add(vbar); Controls.Add(hbar);
            Size = new Size(240, 150);
            UpdateScrollBars();
        }

        // ---- model pass-through ----
        [Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public GridModel Model { get { return model; } }
        /// <summary>The horizontal and vertical scroll bars' extra buttons (stored only).</summary>
        [Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public ScrollBarCustomDraw GridHScrollBar { get; } = new ScrollBarCustomDraw();
        [Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public ScrollBarCustomDraw GridVScrollBar { get; } = new ScrollBarCustomDraw();
        [Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public GridCurrentCell CurrentCell { get { return model.CurrentCell; } }
        [Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public Dictionary<string, GridCellRendererBase> CellRenderers { get; private set; }
        [Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public Dictionary<string, GridCellModelBase> CellModels { get; private set; }
        internal GridCellRendererBase TextRenderer { get; private set; }
        internal TextBox EditBox { get { return editBox; } }
        internal bool IsEditing { get { return editing; } }

        public int RowCount { get { return model.RowCount; } set { model.RowCount = value; } }
        public int ColCount { get { return model.ColCount; } set { model.ColCount = value; } }
        /// <summary>The cell's style; assigning a value (string, number) stores it as the cell's value,
        /// assigning a style copies it into the cell.</summary>
        public GridStyleInfo this[int rowIndex, int colIndex]
        {
            get { return model[rowIndex, colIndex]; }
            set
            {
                if (value == null) model[rowIndex, colIndex].CellValue = null;
                else if (value.ValueOnly) model[rowIndex, colIndex].CellValue = value.CellValue;
                else model[rowIndex, colIndex].CopyFrom(value);
            }
        }
        [Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public GridModelOptions Options { get { return model.Options; } }
        /// <summary>The colour scheme (stored).</summary>
        public Syncfusion.Windows.Forms.GridVisualStyles GridVisualStyles { get; set; }
        [Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public GridModelRowColSizes ColWidths { get { return model.ColWidths; } }
        [Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public GridModelRowColSizes RowHeights { get { return model.RowHeights; } }
        public int DefaultColWidth { get { return model.DefaultColWidth; } set { model.DefaultColWidth = value; Invalidate(); } }
        public int DefaultRowHeight { get { return model.DefaultRowHeight; } set { model.DefaultRowHeight = value; Invalidate(); } }
        [Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public GridModelRowColOperations Rows { get { return model.Rows; } }
        [Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public GridModelRowColOperations Cols { get { return model.Cols; } }
        /// <summary>Named styles rows and cells can take (see GridBaseStylesMap).</summary>
        [Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public GridBaseStylesMap BaseStylesMap { get; } = new GridBaseStylesMap();
        public Color GridLineColor { get { return gridLineColor; } set { gridLineColor = value; Invalidate(); } }

        public virtual void Initialize() { }
        public void BeginUpdate() { model.BeginUpdate(); }
        public void EndUpdate() { model.EndUpdate(); }
        /// <summary>
        /// This stub ignores the invalidate argument, so the call acts like EndUpdate().
        /// Syncfusion's overload repaints the grid only when the argument is true.
        /// </summary>
        public void EndUpdate(bool invalidate) { model.EndUpdate(); }

        // ---- scrolling ----
        public int TopRowIndex
        {
            get { return topRow; }
            set
            {
                value = Math.Max(1, Math.Min(value, Math.Max(1, RowCount)));
                if (value == topRow) return;
                int old = topRow; topRow = value; SyncBars(); Invalidate();
                OnTopRowChanged(new GridRowColIndexChangedEventArgs(old, value));
            }
        }

        public int LeftColIndex
        {
            get { return leftCol; }
            set
            {
                value = Math.Max(1, Math.Min(value, Math.Max(1, ColCount)));
                if (value == leftCol) return;
                int old = leftCol; leftCol = value; SyncBars(); Invalidate();
                OnLeftColChanged(new GridRowColIndexChangedEventArgs(old, value));
            }
        }

        /// <summary>How far the grid is scrolled to the right, in pixels: the widths of the shown columns left of LeftColIndex.</summary>
        public int HScrollPixelPos
        {
            get { int x = 0; for (int c = 1; c < leftCol; c++) if (!Cols.IsHidden(c)) x += ColWidths[c]; return x; }
        }

        protected virtual void OnTopRowChanged(GridRowColIndexChangedEventArgs e) { if (TopRowChanged != null) TopRowChanged(this, e); TopRowIndexChanged?.Invoke(this, e); }
        protected virtual void OnLeftColChanged(GridRowColIndexChangedEventArgs e) { if (LeftColChanged != null) LeftColChanged(this, e); }

        private void SyncBars()
        {
            if (vbar.Maximum >= topRow) vbar.Value = Math.Max(vbar.Minimum, topRow);
            if (hbar.Maximum >= leftCol) hbar.Value = Math.Max(hbar.Minimum, leftCol);
        }

        private void UpdateScrollBars()
        {
            vbar.Minimum = 1; vbar.Maximum = Math.Max(1, RowCount); vbar.LargeChange = 5;
            hbar.Minimum = 1; hbar.Maximum = Math.Max(1, ColCount); hbar.LargeChange = 1;
            if (topRow > Math.Max(1, RowCount)) topRow = Math.Max(1, RowCount);
            if (leftCol > Math.Max(1, ColCount)) leftCol = Math.Max(1, ColCount);
            SyncBars();
        }

        public void ScrollCellInView(int row, int col)
        {
            if (row >= 1 && row < topRow) TopRowIndex = row;
            else if (row > topRow)
            {
                int h = HeaderHeight(), bottom = ClientSize.Height - hbar.Height;
                for (int r = topRow; r <= row; r++) if (!Rows.IsHidden(r)) h += RowHeights[r];
                if (h > bottom) TopRowIndex = topRow + 1 + (h - bottom) / Math.Max(1, DefaultRowHeight);
            }
            if (col >= 1 && col < leftCol) LeftColIndex = col;
            else if (col > leftCol)
            {
                int w = HeaderWidth(), right = ClientSize.Width - vbar.Width;
                for (int c = leftCol; c <= col; c++) if (!Cols.IsHidden(c)) w += ColWidths[c];
                if (w > right) LeftColIndex = col;
            }
        }

        // ---- geometry ----
        private int HeaderHeight() { return Rows.IsHidden(0) ? 0 : RowHeights[0]; }
        private int HeaderWidth() { return Cols.IsHidden(0) ? 0 : ColWidths[0]; }

        private List<KeyValuePair<int, Rectangle>> VisibleRows()
        {
            List<KeyValuePair<int, Rectangle>> l = new List<KeyValuePair<int, Rectangle>>();
            int y = 0, bottom = ClientSize.Height - hbar.Height;
            if (HeaderHeight() > 0) { l.Add(new KeyValuePair<int, Rectangle>(0, new Rectangle(0, 0, 0, HeaderHeight()))); y = HeaderHeight(); }
            for (int r = topRow; r <= RowCount && y < bottom; r++)
            {
                if (Rows.IsHidden(r) || RowHeights[r] <= 0) continue;
                l.Add(new KeyValuePair<int, Rectangle>(r, new Rectangle(0, y, 0, RowHeights[r]))); y += RowHeights[r];
            }
            return l;
        }

        private List<KeyValuePair<int, Rectangle>> VisibleCols()
        {
            List<KeyValuePair<int, Rectangle>> l = new List<KeyValuePair<int, Rectangle>>();
            int x = 0, right = ClientSize.Width - vbar.Width;
            if (HeaderWidth() > 0) { l.Add(new KeyValuePair<int, Rectangle>(0, new Rectangle(0, 0, HeaderWidth(), 0))); x = HeaderWidth(); }
            for (int c = leftCol; c <= ColCount && x < right; c++)
            {
                if (Cols.IsHidden(c) || ColWidths[c] <= 0) continue;
                l.Add(new KeyValuePair<int, Rectangle>(c, new Rectangle(x, 0, ColWidths[c], 0))); x += ColWidths[c];
            }
            return l;
        }

        public Rectangle RangeInfoToRectangle(GridRangeInfo range)
        {
            Rectangle r = Rectangle.Empty;
            foreach (KeyValuePair<int, Rectangle> row in VisibleRows())
                foreach (KeyValuePair<int, Rectangle> col in VisibleCols())
                    if (range.Contains(row.Key, col.Key))
                    {
                        Rectangle c = new Rectangle(col.Value.X, row.Value.Y, col.Value.Width, row.Value.Height);
                        r = r.IsEmpty ? c : Rectangle.Union(r, c);
                    }
            return r;
        }

        public bool PointToRowCol(Point pt, out int rowIndex, out int colIndex)
        {
            rowIndex = colIndex = -1;
            foreach (KeyValuePair<int, Rectangle> row in VisibleRows())
                if (pt.Y >= row.Value.Y && pt.Y < row.Value.Bottom) rowIndex = row.Key;
            foreach (KeyValuePair<int, Rectangle> col in VisibleCols())
                if (pt.X >= col.Value.X && pt.X < col.Value.Right) colIndex = col.Key;
            return rowIndex >= 0 && colIndex >= 0;
        }

        // ---- painting ----
        protected override void OnPaint(PaintEventArgs e)
        {
            base.OnPaint(e);
            Graphics g = e.Graphics;
            g.Clear(BackColor);
            List<KeyValuePair<int, Rectangle>> cols = VisibleCols();
            using (Pen line = new Pen(gridLineColor))
                foreach (KeyValuePair<int, Rectangle> row in VisibleRows())
                    foreach (KeyValuePair<int, Rectangle> col in cols)
                    {
                        Rectangle rc = new Rectangle(col.Value.X, row.Value.Y, col.Value.Width, row.Value.Height);
                        PaintCell(g, row.Key, col.Key, rc, line);
                    }
        }

        /// <summary>
        /// Each cell is painted on its own in its own rectangle. Covered ranges and merged cells,
        /// which Syncfusion paints as one cell spanning several, are not joined in this stub.
        /// </summary>
        private void PaintCell(Graphics g, int r, int c, Rectangle rc, Pen line)
        {
            GridStyleInfo stored = model.Peek(r, c);
            GridStyleInfo style = new GridStyleInfo();
            if (stored != null) style.CopyFrom(stored);
            GridPrepareViewStyleInfoEventArgs pe = new GridPrepareViewStyleInfoEventArgs(r, c, style);
            OnPrepareViewStyleInfo(pe);
            GridDrawCellEventArgs de = new GridDrawCellEventArgs(g, r, c, rc, style);
            if (DrawCell != null) DrawCell(this, de);
            if (de.Cancel) return;
            bool header = r == 0 || c == 0;
            Color back = !style.BackColor.IsEmpty ? style.BackColor : header ? SystemColors.Control : !style.Enabled ? SystemColors.Control : BackColor;
            if (back.A > 0) using (SolidBrush b = new SolidBrush(back)) g.FillRectangle(b, rc);
            g.DrawRectangle(line, rc.X, rc.Y, rc.Width - 1, rc.Height - 1);
            if (style.HasBorders) DrawBorders(g, rc, style.Borders);
            if (string.Equals(style.CellType, "CheckBox", StringComparison.OrdinalIgnoreCase))
            {
                Rectangle box = new Rectangle(rc.X + (rc.Width - 13) / 2, rc.Y + (rc.Height - 13) / 2, 13, 13);
                ControlPaint.DrawCheckBox(g, box, IsChecked(style) ? ButtonState.Checked : ButtonState.Normal);
            }
            else if (style.CellType != null && CellModels.ContainsKey(style.CellType) && !(editing && r == CurrentCell.RowIndex && c == CurrentCell.ColIndex))
                CellRendererFor(r, c).Draw(g, rc, r, c, style);
            else if (!(editing && r == CurrentCell.RowIndex && c == CurrentCell.ColIndex))
            {
                string text = style.FormattedText;
                if (text.Length > 0)
                {
                    TextFormatFlags f = TextFormatFlags.SingleLine | TextFormatFlags.EndEllipsis | TextFormatFlags.NoPrefix;
                    GridHorizontalAlignment ha = style.HorizontalAlignment;
                    if (ha == GridHorizontalAlignment.General) ha = header ? GridHorizontalAlignment.Center : IsNumber(style.CellValue) ? GridHorizontalAlignment.Right : GridHorizontalAlignment.Left;
                    f |= ha == GridHorizontalAlignment.Right ? TextFormatFlags.Right : ha == GridHorizontalAlignment.Center ? TextFormatFlags.HorizontalCenter : TextFormatFlags.Left;
                    f |= style.VerticalAlignment == GridVerticalAlignment.Top ? TextFormatFlags.Top : style.VerticalAlignment == GridVerticalAlignment.Bottom ? TextFormatFlags.Bottom : TextFormatFlags.VerticalCenter;
                    Font font = style.HasFont && style.Font.IsSet ? style.Font.ToFont(Font) : Font;
                    Color fore = !style.TextColor.IsEmpty ? style.TextColor : ForeColor;
                    Rectangle tr = Rectangle.Inflate(rc, -2, 0);
                    System.Windows.Forms.TextRenderer.DrawText(g, text, font, tr, fore, f);
                }
            }
            if (r == CurrentCell.RowIndex && c == CurrentCell.ColIndex && r > 0 && c > 0 && Focused)
                using (Pen p = new Pen(SystemColors.Highlight, 2)) g.DrawRectangle(p, rc.X + 1, rc.Y + 1, rc.Width - 2, rc.Height - 2);
        }

        private static void DrawBorders(Graphics g, Rectangle rc, GridBordersInfo b)
        {
            if (b.Left != null && b.Left.Style != GridBorderStyle.None) using (Pen p = new Pen(b.Left.Color)) g.DrawLine(p, rc.Left, rc.Top, rc.Left, rc.Bottom - 1);
            if (b.Top != null && b.Top.Style != GridBorderStyle.None) using (Pen p = new Pen(b.Top.Color)) g.DrawLine(p, rc.Left, rc.Top, rc.Right - 1, rc.Top);
            if (b.Right != null && b.Right.Style != GridBorderStyle.None) using (Pen p = new Pen(b.Right.Color)) g.DrawLine(p, rc.Right - 1, rc.Top, rc.Right - 1, rc.Bottom - 1);
            if (b.Bottom != null && b.Bottom.Style != GridBorderStyle.None) using (Pen p = new Pen(b.Bottom.Color)) g.DrawLine(p, rc.Left, rc.Bottom - 1, rc.Right - 1, rc.Bottom - 1);
        }

        private static bool IsNumber(object v) { return v is decimal || v is double || v is float || v is int || v is long || v is short; }

        private static bool IsChecked(GridStyleInfo s)
        {
            object v = s.CellValue;
            if (v is bool) return (bool)v;
            string t = s.Text.Trim();
            return t == "1" || t.Equals("true", StringComparison.OrdinalIgnoreCase) || t == "-1";
        }

        // ---- current cell ----
        internal bool MoveCurrentCell(int row, int col, bool focus)
        {
            GridCurrentCell cc = CurrentCell;
            if (row == cc.RowIndex && col == cc.ColIndex && cc.HasCurrentCell) { if (focus) Focus(); return true; }
            GridCurrentCellMovingEventArgs me = new GridCurrentCellMovingEventArgs(row, col);
            OnCurrentCellMoving(me);
            if (me.Cancel) return false;
            if (!EndEdit(true)) return false;
            if (cc.HasCurrentCell) OnCurrentCellDeactivated(new GridCurrentCellDeactivatedEventArgs(cc.RowIndex, cc.ColIndex));
            GridCurrentCellActivatingEventArgs ae = new GridCurrentCellActivatingEventArgs(me.RowIndex, me.ColIndex);
            OnCurrentCellActivating(ae);
            if (ae.Cancel) return false;
            cc.RowIndex = ae.RowIndex; cc.ColIndex = ae.ColIndex;
            ScrollCellInView(cc.RowIndex, cc.ColIndex);
            OnCurrentCellActivated(EventArgs.Empty);
            if (focus && !Focused) Focus();
            Invalidate();
            return true;
        }

        protected virtual void OnCurrentCellMoving(GridCurrentCellMovingEventArgs e) { if (CurrentCellMoving != null) CurrentCellMoving(this, e); }
        protected virtual void OnCurrentCellDeactivated(GridCurrentCellDeactivatedEventArgs e) { if (CurrentCellDeactivated != null) CurrentCellDeactivated(this, e); }
        protected virtual void OnCurrentCellActivating(GridCurrentCellActivatingEventArgs e) { if (CurrentCellActivating != null) CurrentCellActivating(this, e); }
        protected virtual void OnCurrentCellActivated(EventArgs e) { if (CurrentCellActivated != null) CurrentCellActivated(this, e); }
        protected virtual void OnCurrentCellChanged(EventArgs e) { if (CurrentCellChanged != null) CurrentCellChanged(this, e); }
        protected virtual void OnCurrentCellStartEditing(CancelEventArgs e) { if (CurrentCellStartEditing != null) CurrentCellStartEditing(this, e); }
        protected virtual void OnCurrentCellAcceptedChanges(EventArgs e) { if (CurrentCellAcceptedChanges != null) CurrentCellAcceptedChanges(this, e); }
        /// <summary>
        /// The body is empty in this stub, so focus leaving the edit box raises nothing. Syncfusion
        /// raises CurrentCellControlLostFocus from here.
        /// </summary>
        protected virtual void OnCurrentCellControlLostFocus(ControlEventArgs e) { }
        protected virtual void OnPrepareViewStyleInfo(GridPrepareViewStyleInfoEventArgs e) { if (PrepareViewStyleInfo != null) PrepareViewStyleInfo(this, e); }
        /// <summary>
        /// The body is empty and nothing in this stub calls it, since the stub has no OLE dragging
        /// of ranges. Syncfusion raises QueryCanOleDragRange here before a selected range is
        /// dragged.
        /// </summary>
        protected virtual void OnQueryCanOleDragRange(GridQueryCanOleDragRangeEventArgs e) { }
        protected virtual void OnQueryNextCurrentCellPosition(GridQueryNextCurrentCellPositionEventArgs e) { if (QueryNextCurrentCellPosition != null) QueryNextCurrentCellPosition(this, e); }
        /// <summary>
        /// The body is empty and nothing in this stub calls it. Syncfusion raises RowsRemoving from
        /// here before rows are removed, so handlers can cancel the removal.
        /// </summary>
        protected virtual void OnRowsRemoving(GridRangeRemovingEventArgs e) { }
        protected virtual void OnSaveCellInfo(GridSaveCellInfoEventArgs e) { if (SaveCellInfo != null) SaveCellInfo(this, e); }
        protected virtual void OnCellClick(GridCellClickEventArgs e) { if (CellClick != null) CellClick(this, e); }
        protected virtual void OnCellDoubleClick(GridCellClickEventArgs e) { if (CellDoubleClick != null) CellDoubleClick(this, e); }
        /// <summary>Raises CellDoubleClick for a cell as a double click on it would.</summary>
        public void RaiseCellDoubleClick(int rowIndex, int colIndex, MouseEventArgs e) { OnCellDoubleClick(new GridCellClickEventArgs(rowIndex, colIndex, e)); }
        protected virtual void OnCheckBoxClick(GridCellClickEventArgs e) { if (CheckBoxClick != null) CheckBoxClick(this, e); }

        public virtual void OnCurrentCellKeyDown(KeyEventArgs e) { if (CurrentCellKeyDown != null) CurrentCellKeyDown(this, e); }
        public void RaiseCurrentCellKeyDown(KeyEventArgs e) { OnCurrentCellKeyDown(e); }
        protected virtual void OnCurrentCellKeyPress(KeyPressEventArgs e) { if (CurrentCellKeyPress != null) CurrentCellKeyPress(this, e); }

        // ---- editing ----
        internal void BeginEdit(string typed)
        {
            GridCurrentCell cc = CurrentCell;
            if (editing || cc.RowIndex <= 0 || cc.ColIndex <= 0) return;
            GridStyleInfo s = model[cc.RowIndex, cc.ColIndex];
            if (s.ReadOnly || !s.Enabled || !Cols[cc.ColIndex].AllowEdit || string.Equals(s.CellType, "Static", StringComparison.OrdinalIgnoreCase)) return;
            if (string.Equals(s.CellType, "CheckBox", StringComparison.OrdinalIgnoreCase)) return;
            CancelEventArgs ce = new CancelEventArgs();
            OnCurrentCellStartEditing(ce);
            if (ce.Cancel) return;
            ScrollCellInView(cc.RowIndex, cc.ColIndex);
            Rectangle rc = RangeInfoToRectangle(cc.Range);
            editing = true;
            editBox.Bounds = new Rectangle(rc.X + 1, rc.Y + 1, Math.Max(8, rc.Width - 2), Math.Max(8, rc.Height - 2));
            editBox.Text = typed ?? s.Text;
            editBox.Visible = true;
            editBox.Focus();
            editBox.SelectionStart = editBox.Text.Length;
            if (typed == null) editBox.SelectAll();
            ShowChoices(s);
            Invalidate();
        }

        /// <summary>A combo box cell with a ChoiceList drops it down under its editor (the ComboBox
        /// renderer's list): the item the typed text starts with is selected, Up/Down move the
        /// selection, Enter/Tab or a click take the selected item into the cell.</summary>
        private void ShowChoices(GridStyleInfo s)
        {
            ListBox list = Choices;
            if (!string.Equals(s.CellType, "ComboBox", StringComparison.OrdinalIgnoreCase) || s.ChoiceList == null || s.ChoiceList.Count == 0) return;
            if (list.Parent != this)
            {
                list.IntegralHeight = false;
                list.MouseClick += delegate { if (list.SelectedIndex < 0) return; editBox.Text = (string)list.Items[list.SelectedIndex]; if (EndEdit(true)) Focus(); };
                Controls.Add(list);
            }
            list.Items.Clear();
            foreach (string item in s.ChoiceList) list.Items.Add(item);
            Rectangle eb = editBox.Bounds;
            int h = Math.Min(list.Items.Count, 8) * list.ItemHeight + 4;
            h = Math.Min(h, Math.Max(ClientSize.Height - eb.Bottom, 3 * list.ItemHeight + 4));
            list.Bounds = new Rectangle(eb.X, eb.Bottom, Math.Max(eb.Width, 150), h);
            SelectChoice();
            list.Visible = true;
            list.BringToFront();
        }

        private ListBox Choices { get { return ((GridCellComboBoxCellRenderer)CellRenderers["ComboBox"]).ComboBoxControl; } }
        private bool ChoicesShown { get { return Choices.Parent == this && Choices.Visible; } }

        private void SelectChoice()
        {
            ListBox list = Choices;
            int exact = list.FindStringExact(editBox.Text);
            list.SelectedIndex = editBox.Text.Length == 0 ? -1 : exact >= 0 ? exact : list.FindString(editBox.Text);
        }

        /// <summary>Ends editing; with save, the text goes through OnValidate and SaveCellInfo into
        /// the cell. Returns false when validation keeps the cell in edit.</summary>
        internal bool EndEdit(bool save)
        {
            if (!editing) return true;
            GridCurrentCell cc = CurrentCell;
            if (save)
            {
                GridCellRendererBase renderer = CellRendererFor(cc.RowIndex, cc.ColIndex);
                if (!renderer.OnValidate()) return false;
                GridStyleInfo s = new GridStyleInfo();
                s.CopyFrom(model[cc.RowIndex, cc.ColIndex]);
                s.Owner = null;
                s.Text = editBox.Text;
                GridSaveCellInfoEventArgs e = new GridSaveCellInfoEventArgs(cc.RowIndex, cc.ColIndex, s);
                editing = false;
                OnSaveCellInfo(e);
                if (e.Cancel) { editing = true; editBox.Focus(); return false; }
                if (!e.Handled) { model[cc.RowIndex, cc.ColIndex].CellValue = ConvertValue(s.Text, model[cc.RowIndex, cc.ColIndex].CellValueType); model.Rows[cc.RowIndex].CellChanged = true; }
                OnCurrentCellAcceptedChanges(EventArgs.Empty);
            }
            editing = false;
            bool hadFocus = editBox.Focused;
            Choices.Visible = false;
            editBox.Visible = false;
            if (hadFocus) Focus();
            Invalidate();
            return true;
        }

        private GridCellRendererBase CellRendererFor(int r, int c)
        {
            string type = model[r, c].CellType;
            GridCellModelBase m;
            if (type != null && CellModels.TryGetValue(type, out m)) return m.CreateRenderer(this);
            return TextRenderer;
        }

        private static object ConvertValue(string text, Type type)
        {
            if (type == null || type == typeof(string) || text.Length == 0) return text;
            try { return Convert.ChangeType(text, type); } catch { return text; }
        }

        private void EditBoxTextChanged() { if (editing) { if (ChoicesShown) SelectChoice(); OnCurrentCellChanged(EventArgs.Empty); } }

        private bool EditBoxKeyDown(KeyEventArgs e)
        {
            ListBox list = Choices;
            if (ChoicesShown && (e.KeyCode == Keys.Down || e.KeyCode == Keys.Up))
            {
                int i = list.SelectedIndex + (e.KeyCode == Keys.Down ? 1 : -1);
                if (i >= 0 && i < list.Items.Count) list.SelectedIndex = i;
                return true;
            }
            if (ChoicesShown && (e.KeyCode == Keys.Enter || e.KeyCode == Keys.Tab) && list.SelectedIndex >= 0) editBox.Text = (string)list.Items[list.SelectedIndex];
            OnCurrentCellKeyDown(e);
            if (e.Handled) return true;
            switch (e.KeyCode)
            {
                case Keys.Escape: EndEdit(false); return true;
                case Keys.Enter: case Keys.Tab: case Keys.Up: case Keys.Down:
                    if (EndEdit(true)) Navigate(e.KeyCode, e.Shift);
                    return true;
            }
            return false;
        }

        // ---- keyboard and mouse ----
        protected override bool IsInputKey(Keys keyData)
        {
            switch (keyData & Keys.KeyCode)
            {
                case Keys.Up: case Keys.Down: case Keys.Left: case Keys.Right: case Keys.Enter: case Keys.Tab:
                    return (keyData & (Keys.Control | Keys.Alt)) == 0;
            }
            return base.IsInputKey(keyData);
        }

        /// <summary>
        /// Only F2 and the navigation keys are handled. Syncfusion's grid also copies, cuts and
        /// pastes cell ranges with Ctrl+C, Ctrl+X and Ctrl+V, which this stub does not do.
        /// </summary>
        protected override void OnKeyDown(KeyEventArgs e)
        {
            base.OnKeyDown(e);
            if (e.Handled) return;
            OnCurrentCellKeyDown(e);
            if (e.Handled) return;
            switch (e.KeyCode)
            {
                case Keys.F2: BeginEdit(null); e.Handled = true; break;
                case Keys.Up: case Keys.Down: case Keys.Left: case Keys.Right: case Keys.Enter: case Keys.Tab:
                case Keys.PageUp: case Keys.PageDown: case Keys.Home: case Keys.End:
                    Navigate(e.KeyCode, e.Shift); e.Handled = true; break;
            }
        }

        protected override void OnKeyPress(KeyPressEventArgs e)
        {
            base.OnKeyPress(e);
            OnCurrentCellKeyPress(e);
            if (e.Handled || char.IsControl(e.KeyChar)) return;
            BeginEdit(e.KeyChar.ToString());
            e.Handled = editing;
        }

        /// <summary>Moves the current cell for a navigation key, asking OnQueryNextCurrentCellPosition.</summary>
        protected void Navigate(Keys key, bool shift)
        {
            int r = Math.Max(1, CurrentCell.RowIndex), c = Math.Max(1, CurrentCell.ColIndex);
            GridNextCellDirection dir = GridNextCellDirection.None;
            GridKeyboardContext ctx = GridKeyboardContext.Arrow;
            switch (key)
            {
                case Keys.Up: dir = GridNextCellDirection.Up; break;
                case Keys.Down: dir = GridNextCellDirection.Down; break;
                case Keys.Left: dir = GridNextCellDirection.Left; break;
                case Keys.Right: dir = GridNextCellDirection.Right; break;
                case Keys.Tab: ctx = GridKeyboardContext.Tab; dir = shift ? GridNextCellDirection.Left : GridNextCellDirection.Right; break;
                case Keys.Enter:
                    ctx = GridKeyboardContext.Enter;
                    GridDirectionType d = Model.Options.EnterKeyDirection;
                    dir = d == GridDirectionType.Up ? GridNextCellDirection.Up : d == GridDirectionType.Left ? GridNextCellDirection.Left : d == GridDirectionType.Right ? GridNextCellDirection.Right : GridNextCellDirection.Down;
                    break;
                // PageUp and PageDown move a fixed ten rows here, for example from row 25 to row
                // 15 or 35. Syncfusion moves by the number of rows the view shows.
                case Keys.PageUp: MoveCurrentCell(Math.Max(1, r - 10), c, true); return;
                case Keys.PageDown: MoveCurrentCell(Math.Min(RowCount, r + 10), c, true); return;
                case Keys.Home: MoveCurrentCell(r, 1, true); return;
                case Keys.End: MoveCurrentCell(r, ColCount, true); return;
            }
            GridQueryNextCurrentCellPositionEventArgs q = new GridQueryNextCurrentCellPositionEventArgs(r, c, dir, ctx);
            OnQueryNextCurrentCellPosition(q);
            if (!q.Handled)
            {
                q.RowIndex = r; q.ColIndex = c;
                switch (dir)
                {
                    case GridNextCellDirection.Up: q.RowIndex = r - 1; break;
                    case GridNextCellDirection.Down: q.RowIndex = r + 1; break;
                    case GridNextCellDirection.Left: q.ColIndex = c - 1; if (q.ColIndex < 1 && ctx == GridKeyboardContext.Tab) { q.ColIndex = ColCount; q.RowIndex = r - 1; } break;
                    case GridNextCellDirection.Right: q.ColIndex = c + 1; if (q.ColIndex > ColCount && ctx == GridKeyboardContext.Tab) { q.ColIndex = 1; q.RowIndex = r + 1; } break;
                }
                while (q.ColIndex >= 1 && q.ColIndex <= ColCount && Cols.IsHidden(q.ColIndex)) q.ColIndex += dir == GridNextCellDirection.Left ? -1 : 1;
            }
            if (q.RowIndex >= 1 && q.RowIndex <= RowCount && q.ColIndex >= 1 && q.ColIndex <= ColCount)
                MoveCurrentCell(q.RowIndex, q.ColIndex, true);
        }

        /// <summary>
        /// A mouse down only moves the current cell in this stub. In Syncfusion, dragging also
        /// selects a range of cells, and dragging a header border resizes a row or column.
        /// </summary>
        protected override void OnMouseDown(MouseEventArgs e)
        {
            base.OnMouseDown(e);
            if (!Focused) Focus();
            int r, c;
            if (!PointToRowCol(e.Location, out r, out c) || r <= 0 || c <= 0) return;
            MoveCurrentCell(r, c, true);
        }

        protected override void OnMouseClick(MouseEventArgs e)
        {
            base.OnMouseClick(e);
            int r, c;
            if (!PointToRowCol(e.Location, out r, out c)) return;
            GridCellClickEventArgs ce = new GridCellClickEventArgs(r, c, e);
            if (r > 0 && c > 0 && string.Equals(model[r, c].CellType, "CheckBox", StringComparison.OrdinalIgnoreCase) && model[r, c].Enabled && !model[r, c].ReadOnly)
            {
                OnCheckBoxClick(ce);
                if (!ce.Cancel) model[r, c].CellValue = !IsChecked(model[r, c]);
            }
            if (r > 0 && c > 0 && string.Equals(model[r, c].CellType, "PushButton", StringComparison.OrdinalIgnoreCase) && model[r, c].Enabled)
                PushButtonClick?.Invoke(this, new GridCellPushButtonClickEventArgs(r, c));
            OnCellClick(ce);
        }

        protected override void OnMouseDoubleClick(MouseEventArgs e)
        {
            base.OnMouseDoubleClick(e);
            int r, c;
            if (!PointToRowCol(e.Location, out r, out c)) return;
            GridCellClickEventArgs ce = new GridCellClickEventArgs(r, c, e);
            OnCellDoubleClick(ce);
            if (!ce.Cancel && r > 0 && c > 0) BeginEdit(null);
        }

        protected override void OnMouseWheel(MouseEventArgs e)
        {
            base.OnMouseWheel(e);
            TopRowIndex = topRow - Math.Sign(e.Delta) * 3;
        }

        protected override void OnGotFocus(EventArgs e) { base.OnGotFocus(e); Invalidate(); }
        protected override void OnLostFocus(EventArgs e) { base.OnLostFocus(e); Invalidate(); }

        // ---- sizing ----
        public void ResizeColsToFit(GridRangeInfo range, bool includeHeaders)
        {
            using (Graphics g = CreateGraphics())
                foreach (int c in range.GetCols())
                {
                    int w = 20;
                    for (int r = 0; r <= RowCount; r++)
                    {
                        GridStyleInfo s = model.Peek(r, c);
                        if (s == null || s.Text.Length == 0) continue;
                        Font f = s.HasFont && s.Font.IsSet ? s.Font.ToFont(Font) : Font;
                        w = Math.Max(w, System.Windows.Forms.TextRenderer.MeasureText(g, s.FormattedText, f).Width + 8);
                    }
                    ColWidths[c] = w;
                }
        }

        public void ResizeColsToFit(GridRangeInfo range) { ResizeColsToFit(range, true); }

        public void ResizeRowsToFit(GridRangeInfo range, GridResizeToFitOptions options)
        {
            // Every row in the range gets one fixed height, and options and cell contents are
            // ignored. For example, DefaultRowHeight 20 and a font height of 13 give max(20, 19) =
            // 20. Syncfusion measures each row's cell text to size it.
            foreach (int r in range.GetRows()) RowHeights[r] = Math.Max(DefaultRowHeight, Font.Height + 6);
        }

        public void ResizeRowsToFit(GridRangeInfo range) { ResizeRowsToFit(range, GridResizeToFitOptions.None); }

        /// <summary>The text box that edits the current cell.</summary>
        private class GridEditBox : TextBox
        {
            private readonly GridControlBase grid;
            public GridEditBox(GridControlBase grid) { this.grid = grid; Visible = false; BorderStyle = BorderStyle.None; }
            protected override bool IsInputKey(Keys keyData)
            {
                switch (keyData & Keys.KeyCode) { case Keys.Enter: case Keys.Tab: case Keys.Escape: case Keys.Up: case Keys.Down: return true; }
                return base.IsInputKey(keyData);
            }
            protected override void OnKeyDown(KeyEventArgs e) { if (grid.EditBoxKeyDown(e)) { e.Handled = true; e.SuppressKeyPress = true; return; } base.OnKeyDown(e); }
            protected override void OnTextChanged(EventArgs e) { base.OnTextChanged(e); grid.EditBoxTextChanged(); }
            protected override void OnLostFocus(EventArgs e) { base.OnLostFocus(e); grid.OnCurrentCellControlLostFocus(new ControlEventArgs(this)); }
        }
    }
}
