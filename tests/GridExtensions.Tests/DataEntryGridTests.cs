/*
 * Tests the data-entry grid's edit path. Edit moves the current cell, starts editing, types into
 * the cell's renderer control and confirms, and this is what fires ValidateCell and stores or
 * refuses the text. Further tests cover a column that refuses duplicates, trimming rows at the end
 * of a list, binding a DataTable by heading name, and locking cells.
 */
using GridExtensions;
using Xunit;

namespace GridExtensions.Tests
{
    public class DataEntryGridTests
    {
        private static DataEntryGrid EntryGrid()
        {
            DataEntryGrid grid = new DataEntryGrid();
            // Three rows and three columns; the tests address cells from 1, so (2,3) is the middle
            // row's last column.
            grid.RowCount = 3;
            grid.ColCount = 3;
            return grid;
        }

        private static void Edit(DataEntryGrid grid, int row, int col, string text)
        {
            grid.CurrentCell.MoveTo(row, col);
            grid.CurrentCell.StartEdit();
            // The text goes to the renderer's control, as typing would, so ConfirmChanges has a
            // pending edit to validate and save.
            grid.CurrentCell.Renderer.Control.Text = text;
            grid.CurrentCell.ConfirmChanges();
        }

        [Fact]
        public void EditedValueIsSavedWhenValidateCellAccepts()
        {
            DataEntryGrid grid = EntryGrid();
            string seen = null;
            // The handler only records the value; leaving cancel false accepts the edit.
            grid.ValidateCell += (ref int r, ref int c, string value, int id, ref bool cancel, bool mouse) => seen = value;
            Edit(grid, 2, 3, "125");
            Assert.Equal("125", seen);
            Assert.Equal("125", grid.TextMatrix[2, 3]);
        }

        [Fact]
        public void EditRejectedByValidateCellLeavesCellUnchanged()
        {
            DataEntryGrid grid = EntryGrid();
            grid[2, 3].Text = "old";
            // Setting cancel refuses the edit: the cell keeps its old text, and the current cell
            // is left in edit mode.
            grid.ValidateCell += (ref int r, ref int c, string value, int id, ref bool cancel, bool mouse) => cancel = true;
            Edit(grid, 2, 3, "new");
            Assert.Equal("old", grid[2, 3].Text);
            Assert.True(grid.CurrentCell.IsEditing);
        }

        [Fact]
        public void DistinctColumnRefusesAValueAnotherRowHolds()
        {
            DataEntryGrid grid = EntryGrid();
            System.Windows.Forms.Form form = new System.Windows.Forms.Form();
            form.Controls.Add(grid);
            form.Show();
            grid[1, 2].Text = "Box";
            // Column 2 is made distinct. Entering Box, already held by row 1, leaves row 3 empty,
            // while Bag, held by no other row, is kept.
            grid.Distinct(2, true);
            Edit(grid, 3, 2, "Box");
            Assert.Equal("", grid[3, 2].Text);
            Edit(grid, 3, 2, "Bag");
            Assert.Equal("Bag", grid[3, 2].Text);
            form.Close();
        }

        [Fact]
        public void RemoveRowsIfEndOfListCutsRowsAfterAnotherEntry()
        {
            DataEntryGrid grid = new DataEntryGrid();
            grid.RowCount = 6;
            grid.ColCount = 3;
            grid[3, 3].Text = "ABC Ltd";
            grid[4, 3].Text = "XYZ Ltd";
            // With rows 3 and 4 filled, the call at row 4 with ABC brings RowCount from 6 to 4,
            // and the call at row 3 with AB brings it to 3. In both cases the row passed becomes
            // the last row.
            grid.RemoveRowsIfEndOfList(4, "ABC");
            Assert.Equal(4, grid.RowCount);
            grid.RemoveRowsIfEndOfList(3, "AB");
            Assert.Equal(3, grid.RowCount);
        }
    

        [Fact]
        public void BoundTableColumnsSitUnderTheirHeadingsAndEditsGoBack()
        {
            DataEntryGrid grid = new DataEntryGrid();
            grid.ColCount = 3;
            grid.SetHeaderName(1, "ID");
            grid.SetHeaderName(3, "Class");
            System.Data.DataTable dt = new System.Data.DataTable();
            // AddColumn places each table column at the ordinal of the grid column whose heading
            // matches its name, so ID sits at 1 and Class at 3. The table ends with four columns,
            // which is why the row added below gives four values, with nulls in the unnamed ones.
            grid.AddColumn(dt, "ID", typeof(int));
            grid.AddColumn(dt, "Class", typeof(string));
            Assert.Equal(1, dt.Columns["ID"].Ordinal);
            Assert.Equal(3, dt.Columns["Class"].Ordinal);
            dt.Rows.Add(null, 7, null, "Retail");
            // Connect, keyed on ID, fills the grid from the table. UpdateData writes grid edits
            // back into the same DataRow and leaves the key 7 unchanged.
            grid.Connect(dt, "ID");
            Assert.Equal("Retail", grid.GetData(1, 3));
            grid[1, 3].Text = "Wholesale";
            grid.UpdateData();
            Assert.Equal("Wholesale", dt.Rows[0]["Class"]);
            Assert.Equal(7, dt.Rows[0]["ID"]);
        }

        [Fact]
        public void SetReadOnlyCellLocksAndUnlocks()
        {
            DataEntryGrid grid = EntryGrid();
            grid.SetReadOnlyCell(1, 2);
            Assert.True(grid[1, 2].ReadOnly);
            // Passing true as the third argument unlocks the cell again.
            grid.SetReadOnlyCell(1, 2, true);
            Assert.False(grid[1, 2].ReadOnly);
        }
    }
}
