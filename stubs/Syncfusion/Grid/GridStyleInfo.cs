// Stand-in for Syncfusion.Windows.Forms.Grid.GridStyleInfo (Syncfusion Essential Grid is not
// served): the value and looks of one cell. A cell's style is stored by its GridModel, so
// changes made through grid[r, c] stay and the grid repaints.
using System;
using System.Collections.Generic;
using System.Drawing;

namespace Syncfusion.Windows.Forms.Grid
{
    public enum GridHorizontalAlignment { General, Left, Center, Right }
    public enum GridVerticalAlignment { Top, Middle, Bottom }
    public enum GridValueType { Value, String, FormulaString }

    public class GridStyleInfo
    {
        internal GridModel Owner;
        private object cellValue;
        private string formattedText;
        private Color backColor = Color.Empty;
        private Color textColor = Color.Empty;
        private GridHorizontalAlignment horizontalAlignment;
        private GridVerticalAlignment verticalAlignment;
        private GridFontInfo font;
        private GridBordersInfo borders;
        private Dictionary<object, object> custom;

        public GridStyleInfo() { }

        /// <summary>Set on the style a GridModel.Ranges hands out: each change is copied to the cells of the range.</summary>
        internal Action<GridStyleInfo> RangeTarget;

        internal void Changed() { if (Owner != null) Owner.OnChanged(); if (RangeTarget != null) RangeTarget(this); }

        /// <summary>The cell's value; Text shows it as a string.</summary>
        public object CellValue { get { return cellValue; } set { cellValue = value; formattedText = null; Changed(); } }
        /// <summary>The same value under the name the screens use.</summary>
        public object Value { get { return CellValue; } set { CellValue = value; } }
        public string Text
        {
            get { return cellValue == null || cellValue is DBNull ? "" : Convert.ToString(cellValue); }
            set { CellValue = value; }
        }
        /// <summary>Empties the cell's value.</summary>
        public void ResetText() { CellValue = null; }
        /// <summary>The cell's own style: the cell itself (Style.ReadOnly etc. set it).</summary>
        public GridStyleInfo Style { get { return this; } }
        /// <summary>The text the cell shows: FormattedText.</summary>
        public string DisplayText { get { return FormattedText; } }
        /// <summary>The text as shown: Format applied to a numeric or date value.</summary>
        public string FormattedText
        {
            get
            {
                if (formattedText != null) return formattedText;
                if (!string.IsNullOrEmpty(Format) && cellValue is IFormattable) return ((IFormattable)cellValue).ToString(Format, null);
                return Text;
            }
            set { cellValue = value; formattedText = null; Changed(); }
        }
        public GridCellValueType CellValueType { get; set; }
        public string CellType { get; set; }
        /// <summary>The control that edits a text cell (stored).</summary>
        public GridTextControlType ControlType { get; set; }
        /// <summary>The cell's model; a built-in model sets the cell's type as well.</summary>
        public GridCellModelBase CellModel
        {
            get { return cellModel; }
            set { cellModel = value; if (value != null && value.CellType != null) CellType = value.CellType; }
        }
        private GridCellModelBase cellModel;
        public string Format { get; set; }
        public object Tag { get; set; }
        /// <summary>The items a combo box cell drops down while it is edited.</summary>
        public System.Collections.Specialized.StringCollection ChoiceList { get; set; }
        /// <summary>A second tag kept with the cell (stored).</summary>
        public object TextTag { get; set; }
        public string Description { get; set; }
        /// <summary>Cell fields of the older voucher grid the excise screen was written for (stored):
        /// display format, fore/back colour as OLE colour numbers, column width, right-to-left,
        /// validated mark, and the ledger id / amount the cell stands for.</summary>
        public int CellVDF { get; set; }
        /// <summary>How the cell is drawn (stored).</summary>
        public GridCellAppearance CellAppearance { get; set; }
        public int CellFGC { get; set; }
        public int CellBKC { get; set; }
        public int ColWidth { get; set; }
        public bool RightToLeft { get; set; }
        public bool WasValidated { get; set; }
        public int AccountingLedgerID { get; set; }
        public decimal Amount { get; set; }
        public bool Enabled { get; set; } = true;
        /// <summary>Whether the cell's column (row) stays in view when the grid scrolls; stored.</summary>
        public bool FrozenCol { get; set; }
        public bool FrozenRow { get; set; }
        public bool ReadOnly { get; set; }
        /// <summary>The program's edit code of the cell: 0 editable, any other value read-only (kept in ReadOnly).</summary>
        public int EditCode { get { return ReadOnly ? 1 : 0; } set { ReadOnly = value != 0; } }
        public bool IsEmpty { get; set; } = true;
        public GridValueType TextType { get; set; }
        public GridRangeInfo Range { get; set; }
        public GridBorder Border { get; set; }
        /// <summary>Typing into the cell replaces its text instead of inserting into it (stored).</summary>
        public bool ReplaceExistingText { get; set; }

        public Color BackColor { get { return backColor; } set { backColor = value; IsEmpty = false; Changed(); } }
        /// <summary>Painted like BackColor.</summary>
        public Color BackgroundColor { get { return BackColor; } set { BackColor = value; } }
        public Color TextColor { get { return textColor; } set { textColor = value; Changed(); } }
        public Color ForeColor { get { return TextColor; } set { TextColor = value; } }
        public GridHorizontalAlignment HorizontalAlignment { get { return horizontalAlignment; } set { horizontalAlignment = value; Changed(); } }
        /// <summary>The horizontal alignment under its other name.</summary>
        public GridTextAlign TextAlign { get { return (GridTextAlign)HorizontalAlignment; } set { HorizontalAlignment = (GridHorizontalAlignment)value; } }
        /// <summary>The horizontal placement of the text (TextAlign).</summary>
        public GridTextAlign Alignment { get { return TextAlign; } set { TextAlign = value; } }
        public GridVerticalAlignment VerticalAlignment { get { return verticalAlignment; } set { verticalAlignment = value; Changed(); } }

        public GridFontInfo Font { get { return font ?? (font = new GridFontInfo(this)); } }
        public bool HasFont { get { return font != null; } }
        public GridBordersInfo Borders { get { return borders ?? (borders = new GridBordersInfo(this)); } }
        public bool HasBorders { get { return borders != null; } }

        internal Dictionary<object, object> CustomValues { get { return custom ?? (custom = new Dictionary<object, object>()); } }

        /// <summary>The custom-properties object last attached to this style under that key.</summary>
        public object GetCustomProperties(object key)
        {
            object o;
            return key != null && CustomValues.TryGetValue(key, out o) ? o : null;
        }

        /// <summary>Copies every set value of another style into this one.</summary>
        public void CopyFrom(GridStyleInfo other)
        {
            cellValue = other.cellValue; formattedText = other.formattedText;
            backColor = other.backColor; textColor = other.textColor;
            horizontalAlignment = other.horizontalAlignment; verticalAlignment = other.verticalAlignment;
            CellValueType = other.CellValueType; CellType = other.CellType; Format = other.Format; Tag = other.Tag; ChoiceList = other.ChoiceList;
            Enabled = other.Enabled; ReadOnly = other.ReadOnly; IsEmpty = other.IsEmpty; TextType = other.TextType; Border = other.Border;
            if (other.font != null) Font.CopyFrom(other.font);
            if (other.borders != null) { Borders.Left = other.borders.Left; Borders.Top = other.borders.Top; Borders.Right = other.borders.Right; Borders.Bottom = other.borders.Bottom; }
            if (other.custom != null) custom = new Dictionary<object, object>(other.custom);
            Changed();
        }

        /// <summary>Takes the looks (colours, alignment, font, borders) another style sets, keeping the value.</summary>
        public void MergeLooks(GridStyleInfo other)
        {
            if (!other.backColor.IsEmpty) backColor = other.backColor;
            if (!other.textColor.IsEmpty) textColor = other.textColor;
            if (other.horizontalAlignment != GridHorizontalAlignment.General) horizontalAlignment = other.horizontalAlignment;
            if (other.verticalAlignment != GridVerticalAlignment.Top) verticalAlignment = other.verticalAlignment;
            if (other.font != null) Font.MergeFrom(other.font);
            if (other.borders != null)
            {
                if (other.borders.Left != null) Borders.Left = other.borders.Left;
                if (other.borders.Top != null) Borders.Top = other.borders.Top;
                if (other.borders.Right != null) Borders.Right = other.borders.Right;
                if (other.borders.Bottom != null) Borders.Bottom = other.borders.Bottom;
            }
            Changed();
        }

        public override string ToString() { return Text; }

        internal bool ValueOnly;
        /// <summary>A value put into a cell (grid[r, c] = value stores it as the cell's value).</summary>
        public static implicit operator GridStyleInfo(string value) { return new GridStyleInfo { cellValue = value, ValueOnly = true }; }
        public static implicit operator GridStyleInfo(decimal value) { return new GridStyleInfo { cellValue = value, ValueOnly = true }; }
        public static implicit operator GridStyleInfo(int value) { return new GridStyleInfo { cellValue = value, ValueOnly = true }; }
        public static implicit operator GridStyleInfo(double value) { return new GridStyleInfo { cellValue = value, ValueOnly = true }; }
        public static implicit operator GridStyleInfo(DBNull value) { return new GridStyleInfo { cellValue = value, ValueOnly = true }; }
        /// <summary>Whether the cell keeps looks of its own apart from its row and column; stored.</summary>
        public bool Individual { get; set; }
        /// <summary>The grid row holding this cell (its Cells reach the row's other cells).</summary>
        public GridRowColInfo Row { get { return Owner == null ? null : Owner.Rows[Owner.RowOf(this)]; } }
        /// <summary>The grid (model) holding this cell.</summary>
        public GridModel Parent { get { return Owner; } }

        /// <summary>A cell compared with a number (its value read as a number; empty is 0).</summary>
        public static bool operator ==(GridStyleInfo style, decimal value) { return CellNumber(style) == value; }
        public static bool operator !=(GridStyleInfo style, decimal value) { return CellNumber(style) != value; }
        private static decimal CellNumber(GridStyleInfo style)
        {
            decimal d;
            return style != null && decimal.TryParse(style.Text, out d) ? d : 0m;
        }
        public override bool Equals(object obj) { return ReferenceEquals(this, obj); }
        public override int GetHashCode() { return base.GetHashCode(); }
        /// <summary>A cell read as its text.</summary>
        public static implicit operator string(GridStyleInfo style) { return style == null ? null : style.Text; }
    }
}
