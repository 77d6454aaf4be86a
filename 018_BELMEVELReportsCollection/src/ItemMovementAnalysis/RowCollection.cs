
namespace BELMEVEL.Reports.Collection.ItemMovementAnalysis
{
    /// <summary>
    /// Defines a collection of Inventory Items.
    /// </summary>
    [System.Serializable()]
    public class RowCollection : MyCollection<IRow>, IRowCollection
    {
        #region Overrides
        /// <summary>
        /// Lists the name of each row, one per line; null rows are skipped.
        /// </summary>
        public override string ToString() {
            System.Text.StringBuilder s = new System.Text.StringBuilder();
            this.ForEach(delegate (IRow item) {
              if(item != null)
                s.AppendLine(item.Name);
            });
            return s.ToString();
        }
        #endregion
    }
}
