using System;
using System.Text;

namespace BELMEVEL.Reports.Collection.AgeingAnalysis
{
	[Serializable()]
	public class RowCollection:MyCollection<IRow>, IRowCollection
	{
		/// <summary>
		/// Prints the string value of the entire collection
		/// </summary>
		public override string ToString()
		{
			StringBuilder s = new StringBuilder();
			// Appending a null item adds nothing, so null rows are skipped silently.
			ForEach(delegate(IRow item){s.Append(item);});
			return s.ToString();
		}
	}
}
