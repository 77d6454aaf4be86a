/*
 * Concatenates each row's ToString text with no separators; with no rows the result is empty.
 */
using System;
using System.Text;

namespace BELMEVEL.Reports.Collection.ExciseMfg.DutyPayableReport
{
	[Serializable()]
	public class RowCollection : MyCollection<Row>
	{
		public override string ToString()
		{
			StringBuilder s = new StringBuilder();
			ForEach(delegate(Row item){s.Append(item);});
			return s.ToString();
		}
	}
}
