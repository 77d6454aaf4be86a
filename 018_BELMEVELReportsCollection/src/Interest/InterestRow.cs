/*
 * Holds one serializable line of an interest report: amounts, an effective date, a name and
 * caption, plus two child collections of group lines and detailed lines.
 */
namespace BELMEVEL.Reports.Collection.Interest
{
  using System;

  /// <summary>
  /// Summary description for InterestRow.
  /// </summary>
  [Serializable]
  public class InterestRow : IInterestRow
  {

    int mdParentRow;
    public int dParentRow
    {
      set { mdParentRow = value; }
      get { return mdParentRow; }
    }

    /// <summary>
    /// cTempInterest, PendingAmount and Amount are stored as given; nothing here rounds or
    /// recomputes them.
    /// </summary>
    decimal mcTempInterest;
    public decimal cTempInterest
    {
      set { mcTempInterest = value; }
      get { return mcTempInterest; }
    }

    decimal mPendingAmount;
    public decimal PendingAmount
    {
      set { mPendingAmount = value; }
      get { return mPendingAmount; }
    }

    decimal mAmount;
    public decimal Amount
    {
      set { mAmount = value; }
      get { return mAmount; }
    }

    DateTime mEffectiveDate;
    public DateTime EffectiveDate
    {
      set { mEffectiveDate = value; }
      get { return mEffectiveDate; }
    }

    string mName;
    public string Name
    {
      set { mName = value; }
      get { return mName; }
    }

    /// <summary>The line's caption.</summary>
    public string strDescription { get; set; }

    GroupRowCollection mRows;
    /// <summary>The group lines under this line, made on first use.</summary>
    public GroupRowCollection Rows
    {
      set { mRows = value; }
      // Assigning null does not leave Rows null: the next read makes and keeps a fresh empty
      // collection.
      get { return mRows ?? (mRows = new GroupRowCollection()); }
    }

    /// <summary>
    /// VDetailed has no such fallback and reads as null until a collection is assigned.
    /// </summary>
    DetailedRowCollection mVDetailed;
    public DetailedRowCollection VDetailed
    {
      set { mVDetailed = value; }
      get { return mVDetailed; }
    }
  }
}
