/*
 * Holds one serializable voucher for a service tax payables report: date, party, reference, counts
 * and several amounts, plus a collection of detail rows. Each property stores its value as given,
 * so taxes, cess and totals are not derived from the bill values here; the caller that fills the
 * row must keep them consistent.
 */
namespace BELMEVEL.Reports.Collection.ServiceTaxPayables
{
  using System;

  /// <summary>
  /// Row representing Voucher
  /// </summary>
  ///
  [Serializable]
  public class VoucherRow : IVoucherRow, IComparable
  {
    DateTime mVoucherDate;
    public DateTime VoucherDate
    {
      get { return mVoucherDate; }
      set { mVoucherDate = value; }
    }

    string mPartyAddress;
    public string PartyAddress
    {
      get { return mPartyAddress; }
      set { mPartyAddress = value; }
    }

    string mCategoryName;
    public string CategoryName
    {
      get { return mCategoryName; }
      set { mCategoryName = value; }
    }

    string mPartyName;
    public string PartyName
    {
      get { return mPartyName; }
      set { mPartyName = value; }
    }

    string mRefNo;
    public string RefNo
    {
      get { return mRefNo; }
      set { mRefNo = value; }
    }

    /// <summary>
    /// VouchersID and OverDue default to 0 when never set, so a 0 cannot be told apart from a value
    /// that was never written.
    /// </summary>
    int mVouchersID;

    public int VouchersID
    {
      get { return mVouchersID; }
      set { mVouchersID = value; }
    }

    int mOverDue;

    public int OverDue
    {
      get { return mOverDue; }
      set { mOverDue = value; }
    }

    /// <summary>
    /// DecimalPlaces is only stored; no amount in this class is rounded to it, so any formatting
    /// must read it and apply it.
    /// </summary>
    int mDecimalPlaces;

    public int DecimalPlaces
    {
      get { return mDecimalPlaces; }
      set { mDecimalPlaces = value; }
    }

    /// <summary>
    /// TotalPayable does not recompute from ServiceTaxPayable and CessPayable: setting those to 12
    /// and 0.24 leaves it at 0 until it is written.
    /// </summary>
    decimal mTotalPayable;
    public decimal TotalPayable
    {
      get { return mTotalPayable; }
      set { mTotalPayable = value; }
    }

    decimal mVocAmount;
    public decimal VocAmount
    {
      get { return mVocAmount; }
      set { mVocAmount = value; }
    }

    decimal mCessPayable;
    public decimal CessPayable
    {
      get { return mCessPayable; }
      set { mCessPayable = value; }
    }

    decimal mServiceTaxPayable;
    public decimal ServiceTaxPayable
    {
      get { return mServiceTaxPayable; }
      set { mServiceTaxPayable = value; }
    }

    decimal mAssessbleRevisedValue;
    public decimal AssessbleRevisedValue
    {
      get { return mAssessbleRevisedValue; }
      set { mAssessbleRevisedValue = value; }
    }

    decimal mCess;
    public decimal Cess
    {
      get { return mCess; }
      set { mCess = value; }
    }

    decimal mServiceTax;
    public decimal ServiceTax
    {
      get { return mServiceTax; }
      set { mServiceTax = value; }
    }

    decimal mAssessableBillValue;

    public decimal AssessableBillValue
    {
      get { return mAssessableBillValue; }
      set { mAssessableBillValue = value; }
    }

    /// <summary>
    /// DetailRows is null until assigned, so read it with a null check.
    /// </summary>
    IDetailRowCollection mDetailRows;

    public IDetailRowCollection DetailRows
    {
      get { return mDetailRows; }
      set { mDetailRows = value; }
    }

    public int CompareTo(object obj)
    {
      return 0;
    }
  }
}
