using System.Collections.Generic;
using Syncfusion.Windows.Forms.Grid;

namespace GridExtensions
{
    /// <summary>The formats put on a report grid (MyGridControl.Styles): adding one applies its borders and alignments to the grid's cells.</summary>
    public class FormattingCollection : List<Formatting>
    {
        private readonly GridControlBase grid;

        public FormattingCollection(GridControlBase grid) { this.grid = grid; }

        public new void Add(Formatting fmt)
        {
            base.Add(fmt);
            fmt.Apply(grid);
        }
    }
}
