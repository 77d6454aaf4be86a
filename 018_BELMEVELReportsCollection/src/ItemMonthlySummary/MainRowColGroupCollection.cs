/*
 * Typed collection of IMainRowColGroup items whose ToString lists each item's own text followed by
 * ", " inside "MainRowColGroupCollection(" and ")", with TruncateStringBuilder called before the
 * closing parenthesis.
 */
namespace BELMEVEL.Reports.Collection.ItemMonthlySummary
{
		
	using System;
	using System.Text;
	
	[Serializable()]
	public class MainRowColGroupCollection : MyCollection<IMainRowColGroup>, IMainRowColGroupCollection
	{
		
		#region Overridden Functions
		public override string ToString()
		{
			StringBuilder s = new StringBuilder("MainRowColGroupCollection" + '(');
			this.ForEach(delegate(IMainRowColGroup item)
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
