/*
 * Typed collection of IPendingRow items whose ToString lists each item's own text followed by ", "
 * inside "PendingRowCollection(" and ")", calling TruncateStringBuilder before the closing
 * parenthesis.
 */
namespace BELMEVEL.Reports.Collection.StockVouchers
{
		
	using System;
	using System.Text;
	
	[Serializable()]
	public class PendingRowCollection : MyCollection<IPendingRow>, IPendingRowCollection
	{
		
		#region Overridden Functions
		public override string ToString()
		{
			StringBuilder s = new StringBuilder("PendingRowCollection" + '(');
			this.ForEach(delegate(IPendingRow item)
			{
				s.Append(item.ToString());
				s.Append(", ");
			}
			);
			SYRANIA.ReportAPI.CollectionText.TruncateStringBuilder(s);
			s.Append(')');
			return s.ToString();
		}
		#endregion
	}
}
