// Stand-in for the data table of a Syncfusion GridDataBoundGrid as the screens reach it
// (grid.Table): appends a DataTable's rows to the grid's data and gives its data rows, from 0,
// with their cells, from 0 (Syncfusion Essential Grid is not served).
using System.Data;

namespace Syncfusion.Windows.Forms.Grid
{
    public class GridDataBoundGridTable
    {
        private readonly GridDataBoundGrid grid;
        internal GridDataBoundGridTable(GridDataBoundGrid grid) { this.grid = grid; }

        /// <summary>The column style the rows were appended with ("Name=Amount;MaskType=...").</summary>
        public string Style { get; private set; }

        /// <summary>Adds the rows of table to the grid's data (the grid shows table when it has none).</summary>
        public void AppendDataTable(DataTable table, string style)
        {
            Style = style;
            DataTable current = grid.DataSource as DataTable;
            if (current == null) grid.DataSource = table;
            else { current.Merge(table); grid.DataSource = current; }
        }

        /// <summary>Data row index (0 is the first data row).</summary>
        public GridDataBoundGridTableRow Rows(int index) { return new GridDataBoundGridTableRow(grid, index + 1); }
    }
}
