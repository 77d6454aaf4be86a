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
		
		/// <summary>Writes the grid as an Excel XML spreadsheet (SpreadsheetML, which Excel opens
		/// without XlsIO): one worksheet named SheetName, the header row and every row of cells of
		/// the visible columns, numbers as numbers.</summary>
		private void GenerateExcelFile(string filename)
		{
			System.Xml.XmlWriterSettings settings = new System.Xml.XmlWriterSettings();
			settings.Indent = true;
			const string ss = "urn:schemas-microsoft-com:office:spreadsheet";
			using (System.Xml.XmlWriter w = System.Xml.XmlWriter.Create(filename, settings))
			{
				w.WriteStartDocument();
				w.WriteProcessingInstruction("mso-application", "progid=\"Excel.Sheet\"");
				w.WriteStartElement("Workbook", ss);
				w.WriteAttributeString("xmlns", "ss", null, ss);
				w.WriteStartElement("Worksheet", ss);
				w.WriteAttributeString("Name", ss, string.IsNullOrEmpty(mSheetName) ? "Sheet1" : mSheetName);
				w.WriteStartElement("Table", ss);
				for (int r = grd.Rows[0].Hidden ? 1 : 0; r <= grd.RowCount; r++)
				{
					if (r > 0 && grd.Rows[r].Hidden)
						continue;
					w.WriteStartElement("Row", ss);
					for (int c = 1; c <= grd.ColCount; c++)
					{
						if (grd.Cols[c].Hidden || grd.ColWidths[c] <= 0)
							continue;
						GridStyleInfo style = grd[r, c];
						object v = style.CellValue;
						bool number = v is decimal || v is double || v is float || v is int || v is long || v is short;
						w.WriteStartElement("Cell", ss);
						w.WriteStartElement("Data", ss);
						w.WriteAttributeString("Type", ss, number ? "Number" : "String");
						w.WriteString(number ? System.Convert.ToString(v, System.Globalization.CultureInfo.InvariantCulture) : style.FormattedText);
						w.WriteEndElement();
						w.WriteEndElement();
					}
					w.WriteEndElement();
				}
				w.WriteEndElement();
				w.WriteEndElement();
				w.WriteEndElement();
				w.WriteEndDocument();
			}
		}
	}
}
