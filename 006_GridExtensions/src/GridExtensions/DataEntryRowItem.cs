using Syncfusion.Windows.Forms.Grid;

namespace GridExtensions
{
	/// <summary>The current row of a data entry grid as its screens read it: List is the cell of the current column.</summary>
	public class DataEntryRowItem
	{
		public DataEntryRowItem(GridStyleInfo list) { List = list; }
		public GridStyleInfo List { get; private set; }
	}
}
