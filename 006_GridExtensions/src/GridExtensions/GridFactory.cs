using System.Windows.Forms;

namespace GridExtensions
{
    /// <summary>Makes the data-entry grids screens create by name.</summary>
    public class GridFactory
    {
        /// <summary>A new DataEntryGrid named name, placed on owner.</summary>
        public static DataEntryGrid GetInstance(Control owner, string name)
        {
            DataEntryGrid grid = new DataEntryGrid();
            grid.Name = name;
            if (owner != null) owner.Controls.Add(grid);
            return grid;
        }
    }
}
