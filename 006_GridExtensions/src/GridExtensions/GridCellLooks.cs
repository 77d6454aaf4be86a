using System.Drawing;

namespace GridExtensions
{
    /// <summary>The cells' back colour and flat border (DataEntryGrid.Appearance.CellAppearance); stored.</summary>
    public class GridCellLooks
    {
        public Color BackColor { get; set; }
        public GridFlatAppearance FlatAppearance { get; } = new GridFlatAppearance();
    }
}
