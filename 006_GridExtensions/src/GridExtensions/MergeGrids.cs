/*
 * Holds counters and a container for combining several grids into one. As written, AllGridsMerge
 * returns a new, empty GridControl whatever grids and Position flags it receives, and the private
 * steps leave every field unchanged.
 */
using Syncfusion.Windows.Forms.Grid;

// Importing namespaces from grid extension project
using GridExtensions;

namespace GridExtensions
{
	public class MergeGrids
	{
		private int col;
		private int TotCols;
		private int TotRows;
		private int iCurrentInsRow;
		private bool blnNewLine;

		private double MaxHeight;
		private GridControl MaxHeightGrid;

		private MyGridControl grdContainer;

		private void Initialize()
		{
		}
			
		public GridControl AllGridsMerge(GridControl[] grids, bool[] Position)
		{
			return new GridControl();
		}

		private void GridDataMerge(GridControl grdToMerge, bool side)
		{
		}

		private void WriteIngrdContainer(GridControl grdToMerge)
		{
		}

		private void NewLine()
		{
		}
	}
}
