/*
 * Holds rows by their interface type and renders them as one string, each row's ToString on its
 * own line, or "" for an empty collection.
 */
using System;
using System.Text;

using BELMEVEL.Reports.Schema;


namespace BELMEVEL.Reports.Collection.VoucherExtact
{
	[Serializable()]
	public class RowCollection : MyCollection<IRow>, IRowCollection
	{
		public override string ToString()
		{
			StringBuilder s = new StringBuilder();

			this.ForEach(delegate(IRow item)
			{
				s.Append(item.ToString());
				s.Append(Environment.NewLine);
			});

			return s.ToString();
		}
	}
}
