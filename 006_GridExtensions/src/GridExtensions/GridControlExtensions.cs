/*
 * Groups grid layout helpers and two interfaces. Helper.internalResizeGrid fits column widths and
 * row heights to their content. The other Helper methods and every AutoResize method leave the
 * grid unchanged. IExportFormat is the contract TextExport fulfils, and IGridError is the error
 * contract GridControl3 implements.
 */
using System.Drawing.Drawing2D;
using System.Collections;
using System.Windows.Forms;
using Syncfusion.Windows.Forms;
using Syncfusion.Windows.Forms.Grid;

// Importing namespaces from grid extension project
using GridExtensions;

namespace GridExtensions
{
    public class Helper
    {
        //////////////////////////////////
        // Calc Col Header Widths       //
        // and Row Header Widths        //
        //////////////////////////////////
		public static void internalResizeGrid(GridControl grd)
		{
            // Columns 0 through ColCount are fitted, so the row-header column is included.
            grd.ResizeColsToFit(GridRangeInfo.Col(0, grd.ColCount),false);
            // Only rows 0 to RowCount - 1 are fitted: with RowCount 10, rows 0 to 9 are resized
            // and row 10 keeps its height.
            grd.ResizeRowsToFit(GridRangeInfo.Row(0, grd.RowCount - 1), GridResizeToFitOptions.None);
        }

		public static void RemoveBlankRowCol(GridControl grdToRemove)
		{
		}

		public static void SqueezedGrid(GridControl grd)
		{
		}

		public static void SetMinimumColWidth(GridControl grd, ArrayList colwidth)
		{
		}
	}

	public class AutoResize
	{
		protected const int SM_CXVSCROLL = 2;

        public AutoResize()
        {
        }

        protected void CalculatePreferredSizeForCoveredCells(ref GridControl g)
        {
        }

        public void ResizeGridsForView(GridControl grd)
        {
        }

        public void ResizeGridsForView(GridControl grd, int iStartCol)
        {
        }

        public virtual void ResizeGridsForView(int iStartCol, GridControl grd, GridControl grdGT, int adjustFreeWidthInCol)
        {
        }

        public virtual void ResizeGridsForView(int iStartCol, GridControl grd, GridControl grdGT, int adjustFreeWidthInCol, int adjustFreeWidthInCol2)
        {
        }
	}

    #region Interface
    public interface IExportFormat
	{
		/// <summary>
		/// Reports success as a bool; TextExport returns false on IO and access errors instead of
		/// throwing.
		/// </summary>
		bool Export(string filename);
	}
	#endregion
	/// <summary>
	/// GridControl3 implements this through its public HasError, ErrorDescription and
	/// HighlightError members.
	/// </summary>
	internal interface IGridError
	{
		bool HasError {get; set;}
		string ErrorDescription {get; set;}
		void HighlightError();
	}
}
