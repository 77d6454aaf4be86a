using System.Collections.Generic;

namespace GridExtensions
{
    /// <summary>Edit style by column: ColumnEditStyle(col) = eEditStyles1.esNone keeps the
    /// column's cells from being edited.</summary>
    public class GridColumnEditStyle
    {
        private readonly BaseGrid grid;
        internal GridColumnEditStyle(BaseGrid grid) { this.grid = grid; }

        public eEditStyles1 this[int colIndex]
        {
            get { return grid.Cols[colIndex].AllowEdit ? eEditStyles1.esText : eEditStyles1.esNone; }
            set { grid.Cols[colIndex].AllowEdit = value != eEditStyles1.esNone; }
        }
    }
}
