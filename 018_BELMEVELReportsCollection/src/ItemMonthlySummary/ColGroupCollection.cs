/*
 * Typed collection of IColGroup items whose ToString lists each item's own text followed by ", "
 * inside "ColGroupCollection(" and ")", calling the library helper TruncateStringBuilder before
 * the closing parenthesis.
 */
namespace BELMEVEL.Reports.Collection.ItemMonthlySummary
{
		
	using System;
	using System.Text;
	
	[Serializable()]
	public class ColGroupCollection : MyCollection<IColGroup>, IColGroupCollection
	{
		
		#region Overridden Functions
		public override string ToString()
		{
			StringBuilder s = new StringBuilder("ColGroupCollection" + '(');
			this.ForEach(delegate(IColGroup item)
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
