/*
 * A serializable list of IColumn entries whose ToString has Utility.Data.ToString write the list
 * itself at level 0 and then each column at level 1 into one shared StringBuilder.
 */
using System;
using System.Xml.Serialization;


namespace BELMEVEL.Reports.Collection.AgeingAnalysis
{
	[ Serializable ]
	public class ColumnCollection: MyCollection <IColumn>, IColumnCollection
	{
	public override string ToString()
		{
			System.Text.StringBuilder s = new System.Text.StringBuilder();
			Utility.Data.ToString(s, 0, this);
			this.ForEach(delegate(IColumn item) {Utility.Data.ToString(s, 1, item);});
			return s.ToString();

		}
	}
}
