/*
 * Collects column groups by their interface type and renders them as one text, each group's
 * ToString followed by a newline, or "" when there are none.
 */
using System;
using System.Text;

using BELMEVEL.Reports.Schema;


namespace BELMEVEL.Reports.Collection.TrialBalance
{
	[Serializable()]
	public class ColGroupCollection : MyCollection<IColGroup>, IColGroupCollection
	{
		public override string ToString()
		{
			StringBuilder s = new StringBuilder();

			this.ForEach(delegate(IColGroup item)
			{
				s.Append(item.ToString());
				s.Append(Environment.NewLine);
			});

			return s.ToString();
		}
	}
}
