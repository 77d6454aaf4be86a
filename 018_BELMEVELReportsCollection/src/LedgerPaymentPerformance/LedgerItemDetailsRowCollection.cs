/*
 * Holds ledger item detail rows and renders them as text, one item per line.
 */
namespace BELMEVEL.Reports.Collection.LedgerPaymentPerformance
{
  using System;
  using System.Text;

  /// <summary>
  /// Summary description for LedgerItemDetailsRowCollection.
  /// </summary>
  [Serializable]
  public class LedgerItemDetailsRowCollection : MyCollection<ILedgerItemDetailsRow>, ILedgerItemDetailsRowCollection
  {
    public override string ToString()
    {
      StringBuilder s = new StringBuilder();
      // Each item's text gets a trailing Environment.NewLine, the last one included, and an empty
      // collection yields "".
      base.ForEach(delegate(ILedgerItemDetailsRow item) { s.Append(item.ToString() +
        Environment.NewLine); });

      return s.ToString();
    }
  }
}
