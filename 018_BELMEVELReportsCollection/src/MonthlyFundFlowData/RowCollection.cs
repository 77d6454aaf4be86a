/*
 * Typed collection of IRow items whose ToString lists each item's own text followed by ", " inside
 * "RowCollection(" and ")", calling TruncateStringBuilder before the closing parenthesis.
 */
namespace BELMEVEL.Reports.Collection.MonthlyFundFlowData
{
		
	using System;
	using System.Text;
	
	[Serializable()]
	public class RowCollection : MyCollection<IRow>, IRowCollection
	{
		
		#region Overridden Functions
		public override string ToString()
		{
			StringBuilder s = new StringBuilder("RowCollection" + '(');
			this.ForEach(delegate(IRow item)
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
