/*
 * Turns a grid into plain text with fixed-width columns and can write it to a file.
 * TextForPrinting measures each visible column by its longest formatted text, and pads every
 * visible row's cells with HorizontalAlignText. It also leaves the widest row's length in
 * TotalPageWidth. TextGeneration runs it before CreateHeader so the heading is centred on that
 * width, and Export wraps the whole sequence and turns IO and access errors into false. Working
 * state lives in instance fields that each call overwrites.
 */
using System.Collections;
using System.Collections.Generic;
using System.Text;
using System.Windows.Forms;
using Syncfusion.Windows.Forms.Grid;

// Importing namespaces from grid extension project
using GridExtensions;

namespace GridExtensions
{
	public class TextExport : IExportFormat
	{
		private GridControl grd;
		private ArrayList colwidth;
		GridRangeInfo range;
		GridStyleInfo style;
		GridStyleInfo style2;

		int row;
		int col;
		
		int mergewidth;
		int lNumberOfChars;

		string buffer;
		int TotalPageWidth;
		StringBuilder rowText;
        StringBuilder sbText;
        StringBuilder sbBorder;

		//Constructor
		public TextExport(GridControl grid)
		{
			grd = grid;
		}
		/// <summary>
		/// Leaves grd null, so on such an instance only CreateHeader and CreateSmallHeader work;
		/// TextForPrinting and Export throw on the first grid access.
		/// </summary>
		public TextExport()
		{
		}

        int i;

        public string CreateSmallHeader(StringBuilder s, int TotalPageWidth)
        {
            return CreateHeader(s, TotalPageWidth);
        }

        public List<string> CreateSmallHeader(int TotalPageWidth)
        {
            return CreateHeader(TotalPageWidth);
        }

        /// <summary>The report heading lines (company, address, title, sub-title, date range; the
        /// ReportHeader texts that are set), each centred in TotalPageWidth characters.</summary>
        public List<string> CreateHeader(int TotalPageWidth)
        {
            List<string> lines = new List<string>();
            foreach (string text in new string[] { ReportHeader.CompanyName, ReportHeader.MailingAddress, ReportHeader.ReportTitle, ReportHeader.SubTitle, ReportHeader.DateRange })
            {
                if (string.IsNullOrEmpty(text))
                    continue;
                // Width 40 and a 10-character title give 15 leading spaces; integer division drops
                // half a space on an odd remainder, and text wider than the page gets no padding
                // and is not cut.
                int pad = (TotalPageWidth - text.Length) / 2;
                lines.Add(pad > 0 ? new string(' ', pad) + text : text);
            }
            return lines;
        }

        public string CreateHeader(StringBuilder s, int TotalPageWidth)
        {
            foreach (string line in CreateHeader(TotalPageWidth))
                s.AppendLine(line);
            // The blank line separates the heading from the grid text that TextGeneration appends
            // next.
            s.AppendLine();
            return s.ToString();
        }

        /// <summary>The grid as text: the header row and every row of cells, visible columns
        /// only, each column as wide as its longest text (widths receives them), columns
        /// parted by Border.Vert and the header underlined with Border.Horz where set.</summary>
		public string TextForPrinting(ref ArrayList widths)
		{
            widths = new ArrayList();
            colwidth = widths;
            List<int> cols = new List<int>();
            for (col = 1; col <= grd.ColCount; col++)
            {
                // Hidden columns and those of width zero or less are left out of both widths and
                // output, so widths[i] belongs to cols[i], not to grid column i.
                if (grd.Cols[col].Hidden || grd.ColWidths[col] <= 0)
                    continue;
                int w = 0;
                // Hidden rows are measured too, so a hidden row's long text still widens its
                // column.
                for (row = 0; row <= grd.RowCount; row++)
                    w = System.Math.Max(w, grd[row, col].FormattedText.Length);
                cols.Add(col);
                widths.Add(w);
            }

            sbText = new StringBuilder();
            TotalPageWidth = 0;
            // Starts at row 1 when the header row is hidden; otherwise row 0 is written first and,
            // if Border.Horz is set, underlined.
            for (row = grd.Rows[0].Hidden ? 1 : 0; row <= grd.RowCount; row++)
            {
                if (row > 0 && grd.Rows[row].Hidden)
                    continue;
                rowText = new StringBuilder();
                for (i = 0; i < cols.Count; i++)
                {
                    // Border holds '\0' before any EnableBorders call, or after
                    // EnableBorders(false) copies the default None char, and a plain space then
                    // separates the columns.
                    if (i > 0)
                        rowText.Append(Border.Vert != '\0' ? Border.Vert : ' ');
                    style = grd[row, cols[i]];
                    rowText.Append(HorizontalAlignText(style, (int)widths[i]));
                }
                // TrimEnd drops trailing padding from the written line, but TotalPageWidth and the
                // underline use the untrimmed length: widths 5 and 8 plus one separator count as
                // 14 characters.
                buffer = rowText.ToString().TrimEnd();
                TotalPageWidth = System.Math.Max(TotalPageWidth, rowText.Length);
                sbText.AppendLine(buffer);
                if (row == 0 && Border.Horz != '\0')
                    sbText.AppendLine(new string(Border.Horz, rowText.Length));
            }
            return sbText.ToString();
		}

		private string TextGeneration(string filename,bool isheader)
		{
            ArrayList widths = null;
            // This must run before CreateHeader, which reads the TotalPageWidth set here.
            string body = TextForPrinting(ref widths);
            sbBorder = new StringBuilder();
            if (isheader)
                CreateHeader(sbBorder, TotalPageWidth);
            sbBorder.Append(body);
            // A null or empty filename skips writing, and the call only builds and returns the
            // text.
            if (!string.IsNullOrEmpty(filename))
                System.IO.File.WriteAllText(filename, sbBorder.ToString());
			return sbBorder.ToString();
		}

        /// <summary>The cell's text fitted into width characters: right-aligned for Right (and
        /// numbers under General), centred for Center, else left-aligned.</summary>
		public string HorizontalAlignText(GridStyleInfo style, int width)
		{
            string text = style.FormattedText;
            // Text as long as the column or longer is cut to width: "Balance" in a width-4 column
            // gives "Bala".
            if (text.Length >= width)
                return text.Substring(0, width);
            GridHorizontalAlignment align = style.HorizontalAlignment;
            decimal number;
            // Under General, text that parses as a decimal in the current culture is
            // right-aligned, unless the cell value is itself a string.
            if (align == GridHorizontalAlignment.General && !(style.CellValue is string) && decimal.TryParse(text, out number))
                align = GridHorizontalAlignment.Right;
            if (align == GridHorizontalAlignment.Right)
                return text.PadLeft(width);
            if (align == GridHorizontalAlignment.Center)
                return text.PadLeft(text.Length + (width - text.Length) / 2).PadRight(width);
            return text.PadRight(width);
		}

        /// <summary>Writes the heading and the grid text to filename.</summary>
		public bool Export(string filename)
		{
            // Only IOException, including missing-directory and too-long-path errors, and
            // UnauthorizedAccessException become false; other exceptions, such as a null grid or a
            // path with invalid characters, still propagate.
            try
            {
                TextGeneration(filename, true);
                return true;
            }
            catch (System.IO.IOException)
            {
                return false;
            }
            catch (System.UnauthorizedAccessException)
            {
                return false;
            }
		}
	}
}
