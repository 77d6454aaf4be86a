
namespace BELMEVEL.Reports.Collection.StockAnalysis
{
	/// <summary>
	/// Defines an ArrayList of type IStockItemRow and extends the base class MyCollection of type IStockItemRow.
	/// </summary>
	[System.Serializable()]
    public class StockItemRowArrayList : MyCollection<IStockItemRow>, IStockItemRowArrayList
	{
        #region Overrides
        /// <summary>
        /// Lists one stock item name per line; null entries are skipped, so the line count can be
        /// lower than Count.
        /// </summary>
        public override string ToString() {
            System.Text.StringBuilder s = new System.Text.StringBuilder();
            this.ForEach(delegate (IStockItemRow item) {
              if(item != null)
                s.AppendLine(item.Particulars);
            });
            return s.ToString();
        }
        #endregion
    }
}
