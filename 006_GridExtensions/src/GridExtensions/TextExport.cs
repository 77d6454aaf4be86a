using System.Collections;
using System.Collections.Generic;
using System.Text;
using System.Windows.Forms;
using Syncfusion.Windows.Forms.Grid;

// Importing namespaces from grid extension project
using GridExtensions;

namespace GridExtensions
{
	/// <summary>
	/// Writes a grid as plain text. The grid comes only from the constructor that takes a
	/// GridControl.
	/// </summary>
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
		StringBuilder s;
        StringBuilder sbText;
        StringBuilder sbBorder;

		//Constructor
		public TextExport(GridControl grid)
		{
			grd = grid;
		}
		/// <summary>
		/// Leaves grd null, so only members that do not read the grid can be used on this instance.
		/// </summary>
		public TextExport()
		{
		}

        int i;

        /// <summary>
        /// The small-header variants pass straight through to CreateHeader, so they give the same
        /// output as the full header.
        /// </summary>
        public string CreateSmallHeader(StringBuilder s, int TotalPageWidth)
        {
            return CreateHeader(s, TotalPageWidth);
        }

        public List<string> CreateSmallHeader(int TotalPageWidth)
        {
            return CreateHeader(TotalPageWidth);
        }

        public List<string> CreateHeader(int TotalPageWidth)
        {
            return new List<string>();
        }

        public string CreateHeader(StringBuilder s, int TotalPageWidth)
        {
            return "";
        }

		public string TextForPrinting(ref ArrayList widths)
		{
            return "";
		}

		private string TextGeneration(string filename,bool isheader)
		{
			return "";
		}

		public string HorizontalAlignText(GridStyleInfo style, int width)
		{
            return "";
		}

		public bool Export(string filename)
		{
			return false;
		}
	}
}
