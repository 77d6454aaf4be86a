/*
 * Pairs a serializable set of reorder status rows with an ItemUnder string; both stay null until
 * set, and neither setter checks its value.
 */
namespace BELMEVEL.Reports.Collection.ReorderStatus
{
  using System;

  /// <summary>
  /// Summary description for Data.
  /// </summary>
  [Serializable]
  public class Data : IData
  {
    IRowCollection mRows;

    public IRowCollection Rows
    {
      get { return mRows; }
      set { mRows = value; }
    }

    string mItemUnder;

    public string ItemUnder
    {
      get { return mItemUnder; }
      set { mItemUnder = value; }
    }
  }
}
