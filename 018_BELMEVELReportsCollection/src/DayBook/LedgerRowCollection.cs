/*
 * Holds ledger rows as a serializable typed collection whose ToString writes the text of each item
 * Iterate visits, followed by a newline.
 */
namespace BELMEVEL.Reports.Collection.DayBook
{
	using System;
	using System.Text;
	using BELMEVEL.Reports;
	
	[Serializable]
	public class LedgerRowCollection : MyCollection<ILedgerRow>, ILedgerRowCollection
	{
		
		public override string ToString()
		{
			System.Text.StringBuilder s = new System.Text.StringBuilder();
			this.Iterate(item => {
				s.Append(item.ToString());s.Append("\n");
			});
			return s.ToString();
		}
		
	}
}
