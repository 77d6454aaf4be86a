/*
 * Joins the text of each summary row as ForEach visits it, with no separator between rows.
 */
using System;
using System.Text;

namespace BELMEVEL.Reports.Collection.ExciseMfg.CenvatRule7
{
	[Serializable]
	public class SummaryRowCollection : MyCollection<SummaryRow>
	{
		public override string ToString()
		{
			StringBuilder s = new StringBuilder();
			ForEach(delegate(SummaryRow item){s.Append(item);});
			return s.ToString();
		}
	}
}
