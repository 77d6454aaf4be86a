/*
 * A serializable list of Row entries whose ToString writes the list at level 0 and then each row
 * at level 1 through Utility.Data.ToString.
 */
using System;
using System.Xml.Serialization;


namespace BELMEVEL.Reports.Collection.ExciseMfg.AnnexureIVForLabourSelf
{
	[ Serializable ]
	public class RowCollection: MyCollection <Row>
	{
		public override string ToString()
		{
			System.Text.StringBuilder s = new System.Text.StringBuilder();
			Utility.Data.ToString(s, 0, this);
			this.ForEach(delegate(Row item) {Utility.Data.ToString(s, 1, item);});
			return s.ToString();

		}
	}
}
