/*
 * Holds one report-grid cell format: font name, size and style code, decimals and a kind number,
 * plus borders and alignments recorded by range. The static named formats fix kind, style code and
 * decimals through the private constructor, while public instances start at kind -1, style 0 and
 * two decimals. SetBorders and SetAlignment only record entries, and nothing reaches the grid
 * until Apply runs; each Apply call writes every recorded range again.
 */
using System.Collections.Generic;
using System.Drawing;
using Syncfusion.Windows.Forms.Grid;

namespace GridExtensions
{
    /// <summary>
    /// A cell format of the report grids: font (name, size, style 0 regular, 1 bold, 2 italic,
    /// 3 underline, 4 bold italic), decimals, and the name pFormatRow gets. The named formats keep
    /// the numbers of the former Formatting enum (Text is 11 here, 7 in GridControl3.Formatting).
    /// SetBorders/SetAlignment record borders and alignments for ranges; Apply puts them on a grid.
    /// </summary>
    public class Formatting
    {
        /// <summary>
        /// Each named format is built as (kind, style code, decimals); for example
        /// CurrencyBoldItalic is kind 2 with style 4, which FromFormattingToFont turns into bold
        /// plus italic, and it shows two decimals.
        /// </summary>
        public static readonly Formatting Currency = new Formatting(0, 0, 2), CurrencyBold = new Formatting(1, 1, 2), CurrencyBoldItalic = new Formatting(2, 4, 2),
            Header = new Formatting(3, 0, 0), HeaderItalic = new Formatting(4, 2, 0), HeaderBold = new Formatting(5, 1, 0), HeaderBoldItalic = new Formatting(6, 4, 0),
            Number = new Formatting(7, 0, 0), NumberBold = new Formatting(8, 1, 0), Percentage = new Formatting(9, 0, 2), PercentageItalic = new Formatting(10, 2, 2),
            Text = new Formatting(11, 0, 0), TextBold = new Formatting(12, 1, 0), TextItalic = new Formatting(13, 2, 0), TextBoldItalic = new Formatting(14, 4, 0),
            CurrencyItalic = new Formatting(15, 2, 2), CurrencyDrCr = new Formatting(16, 0, 2), CurrencyDrCrBold = new Formatting(17, 1, 2),
            CurrencyDrCrBoldItalic = new Formatting(18, 4, 2), CurrencyDrCrItalic = new Formatting(19, 2, 2);

        public string sFontName = "Tahoma";
        public float dFontSize = 8.25F;
        public int nFontStyle;
        public string sName = "";
        public int nDec = 2;
        /// <summary>
        /// -1 sets a format made through the public constructor apart from the named kinds, which
        /// run from 0 to 19.
        /// </summary>
        public int nKind = -1;

        private readonly List<KeyValuePair<GridRangeInfo, GridBorder>> borders = new List<KeyValuePair<GridRangeInfo, GridBorder>>();
        private readonly List<KeyValuePair<GridRangeInfo, CellAlignment>> alignments = new List<KeyValuePair<GridRangeInfo, CellAlignment>>();

        public Formatting() { }

        private Formatting(int kind, int fontStyle, int decimals) { nKind = kind; nFontStyle = fontStyle; nDec = decimals; }

        public Font FromFormattingToFont()
        {
            // Codes 1 to 4 each pick one style, and any other code, 0 included, gives regular; for
            // example code 3 gives underline alone.
            FontStyle fs = nFontStyle == 1 ? FontStyle.Bold : nFontStyle == 2 ? FontStyle.Italic : nFontStyle == 3 ? FontStyle.Underline
                : nFontStyle == 4 ? FontStyle.Bold | FontStyle.Italic : FontStyle.Regular;
            return new Font(sFontName, dFontSize, fs);
        }

        public void SetBorders(GridRangeInfo range, GridBorder border) { borders.Add(new KeyValuePair<GridRangeInfo, GridBorder>(range, border)); }

        public void SetAlignment(GridRangeInfo range, CellAlignment alignment) { alignments.Add(new KeyValuePair<GridRangeInfo, CellAlignment>(range, alignment)); }

        /// <summary>Puts the recorded borders and alignments on the grid's cells.</summary>
        public void Apply(GridControlBase grid)
        {
            // Borders go on before alignments, and entries run in the order they were recorded, so
            // where a later range overlaps an earlier one its border wins on the shared cells.
            foreach (KeyValuePair<GridRangeInfo, GridBorder> b in borders)
                foreach (int r in b.Key.GetRows()) foreach (int c in b.Key.GetCols()) grid[r, c].Borders.All = b.Value;
            foreach (KeyValuePair<GridRangeInfo, CellAlignment> a in alignments)
                foreach (int r in a.Key.GetRows()) foreach (int c in a.Key.GetCols())
                    grid[r, c].HorizontalAlignment = a.Value == CellAlignment.RightAligned ? GridHorizontalAlignment.Right : a.Value == CellAlignment.CenterAligned ? GridHorizontalAlignment.Center : GridHorizontalAlignment.Left;
        }
    }
}
