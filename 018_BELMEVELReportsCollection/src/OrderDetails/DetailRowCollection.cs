/*
 * Keeps order detail rows and prints them as text with one row per line.
 */
namespace BELMEVEL.Reports.Collection.OrderDetails
{
  using System;
  using System.Text;

  /// <summary>
  /// Summary description for DetailRowCollection.
  /// </summary>
  [Serializable]
  public class DetailRowCollection : MyCollection<IDetailRow>, IDetailRowCollection
  {
    public override string ToString()
    {
      StringBuilder s = new StringBuilder();
      // A null item throws NullReferenceException when its ToString is called.
      base.ForEach(delegate(IDetailRow item) { s.Append(item.ToString() +
    Environment.NewLine); });

      return s.ToString();
    }
  }
}
