/*
 * Typed collection of IGodownBatchRow items whose ToString lists each item's own text followed by
 * ", " inside "GodownBatchRowCollection(" and ")", calling TruncateStringBuilder before the
 * closing parenthesis.
 */
namespace BELMEVEL.Reports.Collection.StockQuery
{
		
	using System;
	using System.Text;
	
	[Serializable()]
	public class GodownBatchRowCollection : MyCollection<IGodownBatchRow>, IGodownBatchRowCollection
	{
		
		#region Overridden Functions
		public override string ToString()
		{
			StringBuilder s = new StringBuilder("GodownBatchRowCollection" + '(');
			this.ForEach(delegate(IGodownBatchRow item)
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
