using System;
using System.Text;

namespace BELMEVEL.Reports.Collection.StockAnalysis
{
	/// <summary>
	/// This class represents the Stock Analysis Rows as a Collection
	/// </summary>
	[Serializable]
	public class StockAnalysisRowArrayList : MyCollection<IStockAnalysisRow>, IStockAnalysisRowArrayList
	{
		/// <summary>
		/// Concatenates the rows' own text in collection order with no separator, so empty yields
		/// an empty string.
		/// </summary>
		public override string ToString()
		{
			StringBuilder s = new StringBuilder();
			ForEach(delegate(IStockAnalysisRow item){s.Append(item);});
			return s.ToString();
		}
	}
}
