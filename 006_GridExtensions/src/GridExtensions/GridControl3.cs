/*
 * Extends the Syncfusion GridControl into a grid that also reports errors through IGridError:
 * HasError and ErrorDescription are plain stored values, and HighlightError tints the current
 * cell. Several overrides do not call the base method, so the base grid's handling for
 * mouse-wheel, current-cell activation, view-style preparation and Initialize does not run.
 * OnMouseUp and OnRowsRemoving pass straight through to the base grid. Many helpers return fixed
 * values whatever they are passed, and most void helpers leave the grid unchanged. The file also
 * declares a check-box event delegate in the Syncfusion grid namespace.
 */
using System;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;

using Syncfusion.Windows.Forms;
using Syncfusion.Windows.Forms.Grid;

// Importing namespaces from grid extension project
using GridExtensions;
using System.Collections.Specialized;

namespace GridExtensions
{
	public class GridControl3 : GridControl, IGridError
	{
		public GridStyleInfo Style;

		public int dStartCol = 0;
		public int dStartRow = 0;
		private int rowIndex;
		private int colIndex;
		public bool bInsertRow = false;
		public bool bRemoveRow = false;

		private bool mHasError = false;
		private string mErrorDescription;

		/// <summary>
		/// Members are numbered explicitly from 0 to 12, so a stored integer keeps mapping to the
		/// same member; ApplyStyleX and getBaseStyle take this type.
		/// </summary>
		public enum Formatting {Currency = 0, CurrencyBold = 1, Header = 2, HeaderBold = 3, Number = 4, NumberBold = 5, Percentage = 6, Text = 7, TextBold = 8, TextItalic = 9, CurrencyItalic = 10, CurrencyDrCr = 11, CurrencyDrCrBold = 12}

		public GridControl3()
		{
		}

		internal void InternalLoadGrid()
		{		
		}

		public override void Initialize()  
		{
		}

		/// <summary>
		/// The private rowIndex field changes only through this setter; the rowIndex parameters of
		/// SetCellvalue, GetValueRowCol and the other helpers shadow it and leave it untouched.
		/// </summary>
		public int LastActivatedRowIndex
		{
			get
			{
				return rowIndex;
			}
			set
			{
				rowIndex = value;
			}
		}

		/// <summary>
		/// Same as LastActivatedRowIndex: colIndex is written only here, because the colIndex
		/// method parameters shadow the field.
		/// </summary>
		public int LastActivatedColIndex
		{
			get
			{
				return colIndex;
			}
			set
			{
				colIndex = value;
			}
		}

		/// <summary>
		/// No call to base.OnMouseWheel, so wheel input never reaches the base grid's scrolling.
		/// </summary>
		protected override void OnMouseWheel(MouseEventArgs e)
		{
		}

		/// <summary>
		/// Passes straight through, keeping the base grid's mouse-up handling.
		/// </summary>
		protected override void OnMouseUp(System.Windows.Forms.MouseEventArgs e)
		{
			base.OnMouseUp (e);
		}

		private void MenuItem_Click(object sender, EventArgs e)
		{
		}

		internal void SetFontSize (float i)
		{
		}

		/// <summary>
		/// No base call, so the base grid's activating step for the current cell does not run.
		/// </summary>
		protected override void OnCurrentCellActivating(GridCurrentCellActivatingEventArgs e)
		{
		}

		/// <summary>
		/// No base call here either, and neither override records the cell in LastActivatedRowIndex
		/// or LastActivatedColIndex.
		/// </summary>
		protected override void OnCurrentCellActivated(EventArgs e)
		{
		}

		public void SetCellvalue(int rowIndex, int colIndex, string svalue)
		{
		}

		/// <summary>
		/// Returns true for any start row and text.
		/// </summary>
		public bool CheckDataRow(int StartRow, string sTextToCheck)
		{
			return true;
		}

		public void RemoveRowsIfEndOfList(int drow, string sTextToCheck)
		{
		}

		/// <summary>
		/// Returns an empty string for every cell; GetControlCurrentText below does the same.
		/// </summary>
		public string GetValueRowCol(int rowIndex, int colIndex)
		{
			return "";
		}

		public string GetControlCurrentText(int rowIndex, int colIndex)
		{
			return "";
		}

		public void SetRange(int rowIndex, int colIndex)
		{
		}

		public void SetRange(int rowIndex, int colIndex, int rowIndexTo, int colIndexTo)
		{
		}

		public void pFormatRow(int dRow, int dToRow, string sParam)
		{
		}

		public void pFormatRow(int dRow, string sParam)
		{
		}

		public void CreateStyleInfo()
		{
		}

		/// <summary>
		/// Both overloads ignore their arguments and return a new, empty StringCollection; the
		/// params form also accepts no arguments at all.
		/// </summary>
		public StringCollection CreateChoiceList(params string[] args)
		{
            return new StringCollection();
		}

		public StringCollection CreateChoiceList(string[] args, bool b)
		{
            return new StringCollection();
		}

		public void SetValue(string sValue)
		{
		}

		public void SetValue(string sValue,object oExtraData)
		{
		}

		public void SetEnabled (bool bValue)
		{
		}

		private void CheckRange(GridRangeInfo value)
		{
		}

		/// <summary>
		/// Returns true whatever the current cell holds.
		/// </summary>
		public bool IsCurrentCellValid()
		{
			return true;
		}

		/// <summary>
		/// Returns null on every call.
		/// </summary>
		public object GetExtraData()
		{
			return null;
		}

		protected override void OnRowsRemoving(GridRangeRemovingEventArgs e)
		{
			base.OnRowsRemoving (e);
		}

		public void ApplyStyleX(Formatting fm)
		{
		}

		public void ApplyStyleX(Formatting fm, object cellValue)
		{
		}

		public void ApplyStyleX(Formatting fm, object cellValue, object cellTag)
		{
		}

		public string getBaseStyle(Formatting fm)
		{
			return "";
		}

		public void CellBorder(int rowIndex, int colIndex, bool bLeft, bool bTop, bool bRight, bool bBottom)
		{
		}

		public void SetBorder(GridRangeInfo rangeInfo, bool bLeft, bool bTop, bool bRight, bool bBottom)
		{
		}

		public void SetBorders(GridRangeInfo rangeInfo, bool bLeft, bool bTop, bool bRight, bool bBottom)
		{
		}

		public void SetBorders(bool bLeft, bool bTop, bool bRight, bool bBottom)
		{
		}

		public void SetBorders(bool bLeft, bool bTop, bool bRight, bool bBottom, Color clrBorder)
		{
		}

		public void SetAlignment(GridRangeInfo range, GridHorizontalAlignment halign, GridVerticalAlignment valign)
		{
		}
		
		public void SetAlignment(GridHorizontalAlignment halign, GridVerticalAlignment valign)
		{
		}
		
		/// <summary>
		/// No base call, so the base grid's view-style preparation does not run for any cell.
		/// </summary>
		protected override void OnPrepareViewStyleInfo(GridPrepareViewStyleInfoEventArgs e)
		{			
		}

		GridRangeInfo _range;		
		/// <summary>
		/// Hidden from designer serialization, so a range set in the designer is not written into
		/// the form's generated code.
		/// </summary>
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public GridRangeInfo Range
		{
			get{return _range ;}
			set{_range = value;}
		}

		/// <summary>
		/// Plain stored value for IGridError; setting it has no side effect on the grid.
		/// </summary>
		public string ErrorDescription
		{
			get { return mErrorDescription; }
			set { mErrorDescription = value; }
		}

		/// <summary>
		/// Setting this does not tint any cell; HighlightError does that as a separate call.
		/// </summary>
		public bool HasError
		{
			get { return mHasError; }
			set { mHasError = value; }
		}

		/// <summary>Marks the current cell as the one in error.</summary>
		public void HighlightError()
		{
			// Row 0 and column 0 are the header row and column, so only data cells are tinted:
			// current cell (3, 2) turns MistyRose, while (0, 2) or any index below 1 leaves the
			// grid unchanged.
			if (CurrentCell.RowIndex > 0 && CurrentCell.ColIndex > 0)
				this[CurrentCell.RowIndex, CurrentCell.ColIndex].BackColor = Color.MistyRose;
		}

		public GridBorder GrdBorder;
	}
}

namespace Syncfusion.Windows.Forms.Grid
{
	/// <summary>
	/// Declared inside the Syncfusion grid namespace, so code that imports that namespace sees it
	/// next to the grid's own types.
	/// </summary>
	public delegate void GridCellCheckBoxEventHandler(object sender, GridCellCheckBoxEventArgs e);
}
