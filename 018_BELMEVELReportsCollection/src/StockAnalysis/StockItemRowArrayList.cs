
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
              // Only the row is checked for null; a row whose StockItem is null still throws here.
              if(item != null)
                s.AppendLine(item.StockItem.Name);
            });
            return s.ToString();
        }
        #endregion
    }
}
