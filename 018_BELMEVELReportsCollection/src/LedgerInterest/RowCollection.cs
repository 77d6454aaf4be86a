/*
 * A serializable list of IRow entries that prints itself at level 0 and then each row at level 1
 * through Utility.Data.ToString.
 */
using System;
using System.Xml.Serialization;


namespace BELMEVEL.Reports.Collection.LedgerInterest
{
	[ Serializable ]
	public class RowCollection: MyCollection <IRow>, IRowCollection
	{
		public override string ToString()
		{
			System.Text.StringBuilder s = new System.Text.StringBuilder();
			Utility.Data.ToString(s, 0, this);
			this.ForEach(delegate(IRow item) {Utility.Data.ToString(s, 1, item);});
			return s.ToString();

		}
	}
}
