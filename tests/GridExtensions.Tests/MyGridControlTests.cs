/*
 * Checks three MyGridControl behaviours. A Space key on the current cell leaves the row count
 * alone, calling Stripes twice keeps five columns and five rows, and SetInterior sets the back
 * colour of the grid-wide style.
 */
using System.Windows.Forms;
using GridExtensions;
using Xunit;

namespace GridExtensions.Tests
{
    public class MyGridControlTests
    {
        [Fact]
        public void SpaceKeyDoesNotDeleteTheRow()
        {
            MyGridControl grid = new MyGridControl();
            grid.RowCount = 4;
            grid.ColCount = 3;
            // LastActivatedRowIndex points at an existing row, so if Space removed a row, RowCount
            // would drop from 4.
            grid.LastActivatedRowIndex = 2;
            grid.OnCurrentCellKeyDown(new KeyEventArgs(Keys.Space));
            Assert.Equal(4, grid.RowCount);
        }

        [Fact]
        public void StripesKeepsTheColumnCount()
        {
            MyGridControl grid = new MyGridControl();
            grid.ColCount = 5;
            grid.Stripes(1, 3);
            grid.Stripes(1, 3);
            Assert.Equal(5, grid.ColCount);
            Assert.Equal(5, grid.RowCount);
        }

        [Fact]
        public void SetInteriorWorksOnTheGridStyle()
        {
            MyGridControl grid = new MyGridControl();
            grid.SetInterior(System.Drawing.Color.Azure);
            Assert.Equal(System.Drawing.Color.Azure, grid.Style.BackColor);
        }
    }
}
