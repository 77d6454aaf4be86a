
/*
 * Holds the service tax payables voucher rows in a typed serializable collection whose text form
 * lists each row's VocAmount, one per line.
 */
namespace BELMEVEL.Reports.Collection.ServiceTaxPayables
{
    /// <summary>
    /// Defines a collection of Voucher Data.
    /// </summary>
    [System.Serializable()]
    public class VoucherRowCollection : MyCollection<IVoucherRow>, IVoucherRowCollection
    {
        #region Overrides
        public override string ToString() {
            System.Text.StringBuilder s = new System.Text.StringBuilder();
            this.ForEach(delegate (IVoucherRow item) {
              // Null entries are skipped, so the text can have fewer lines than the collection has
              // items.
              if(item != null)
                s.AppendLine(item.VocAmount.ToString());
            });
            return s.ToString();
        }
        #endregion
    }
}
