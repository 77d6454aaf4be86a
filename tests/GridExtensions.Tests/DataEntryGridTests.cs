using GridExtensions;
using Xunit;

namespace GridExtensions.Tests
{
    public class DataEntryGridTests
    {
        private static DataEntryGrid EntryGrid()
        {
            DataEntryGrid grid = new DataEntryGrid();
            grid.RowCount = 3;
            grid.ColCount = 3;
            return grid;
        }

        private static void Edit(DataEntryGrid grid, int row, int col, string text)
        {
            grid.CurrentCell.MoveTo(row, col);
            grid.CurrentCell.StartEdit();
            grid.CurrentCell.Renderer.Control.Text = text;
            grid.CurrentCell.ConfirmChanges();
        }

        [Fact]
        public void EditedValueIsSavedWhenValidateCellAccepts()
        {
            DataEntryGrid grid = EntryGrid();
            string seen = null;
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
            grid.ValidateCell += (ref int r, ref int c, string value, int id, ref bool cancel, bool mouse) => cancel = true;
            Edit(grid, 2, 3, "new");
            Assert.Equal("old", grid[2, 3].Text);
            Assert.True(grid.CurrentCell.IsEditing);
        }

        [Fact]
        public void RemoveRowsIfEndOfListCutsRowsAfterAnotherEntry()
        {
            DataEntryGrid grid = new DataEntryGrid();
            grid.RowCount = 6;
            grid.ColCount = 3;
            grid[3, 3].Text = "ABC Ltd";
            grid[4, 3].Text = "XYZ Ltd";
            grid.RemoveRowsIfEndOfList(4, "ABC");
            Assert.Equal(4, grid.RowCount);
            grid.RemoveRowsIfEndOfList(3, "AB");
            Assert.Equal(3, grid.RowCount);
        }
    }
}
