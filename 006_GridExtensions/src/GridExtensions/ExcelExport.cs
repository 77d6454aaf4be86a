using Syncfusion.Windows.Forms.Grid;
using Syncfusion.XlsIO;

namespace GridExtensions
{
	/// <summary>
	/// Exports the Syncfusion Grid grid to MS Excel.
	/// </summary>
	public class ExcelExport : IExportFormat
	{
		/// <summary>
		/// The grid exported; the parameterless constructor leaves it unset.
		/// </summary>
		private GridControl grd;
		private string mSheetName;

		public ExcelExport()
		{
		}
		
		public ExcelExport(GridControl grid)
		{
			grd = grid;
		}

		/// <summary>
		/// Returns true whenever generation returns normally; failures surface only as exceptions.
		/// </summary>
		public bool Export(string filename)
		{
			GenerateExcelFile(filename);
			return true;
		}
		
		public string SheetName
		{
			get { return mSheetName; }
			set { mSheetName = value; }
		}
		private void CopyMergesFromGrid(GridModel grid, IWorksheet sheet)
		{
		}
		
		private void GenerateExcelFile(string filename)
		{
		}
	}
}
