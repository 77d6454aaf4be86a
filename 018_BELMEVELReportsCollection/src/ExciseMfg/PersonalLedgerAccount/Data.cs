/*
 * Carries the data for one serializable ledger account report: a header of period dates and
 * registration strings, five money groups each split into basic excise, cess and misc amounts, and
 * a collection of item rows. Every property is a bare store, so no amount is worked out from
 * another here; whoever fills the object must set the totals and closing balances itself so they
 * agree with the opening, credit and debit figures.
 */
namespace BELMEVEL.Reports.Collection.ExciseMfg.PersonalLedgerAccount
{
  using System;

  /// <summary>
  /// Summary description for Data.
  /// </summary>
  [Serializable]
  public class Data
  {

    /// <summary>
    /// The three opening balance amounts pair with the credit, total, debit and closing groups
    /// below, and each group keeps the same basic excise, cess and misc split.
    /// </summary>
    decimal mOpBalBasicExcise;
    public decimal OpBalBasicExcise
    {
      get { return mOpBalBasicExcise; }
      set { mOpBalBasicExcise = value; }
    }

    decimal mOpBalCess;
    public decimal OpBalCess
    {
      get { return mOpBalCess; }
      set { mOpBalCess = value; }
    }

    decimal mOpBalMisc;
    public decimal OpBalMisc
    {
      get { return mOpBalMisc; }
      set { mOpBalMisc = value; }
    }

    decimal mCrAmtBasicExcise;
    public decimal CrAmtBasicExcise
    {
      get { return mCrAmtBasicExcise; }
      set { mCrAmtBasicExcise = value; }
    }

    decimal mCrAmtCess;
    public decimal CrAmtCess
    {
      get { return mCrAmtCess; }
      set { mCrAmtCess = value; }
    }

    decimal mCrAmtMisc;
    public decimal CrAmtMisc
    {
      get { return mCrAmtMisc; }
      set { mCrAmtMisc = value; }
    }

    /// <summary>
    /// TotalBasicExcise is stored, not computed: it reads 0 until a caller writes a value, even
    /// after the opening and credit amounts are set to 100 and 50.
    /// </summary>
    decimal mTotalBasicExcise;
    public decimal TotalBasicExcise
    {
      get { return mTotalBasicExcise; }
      set { mTotalBasicExcise = value; }
    }

    decimal mTotalCess;
    public decimal TotalCess
    {
      get { return mTotalCess; }
      set { mTotalCess = value; }
    }

    decimal mTotalMisc;
    public decimal TotalMisc
    {
      get { return mTotalMisc; }
      set { mTotalMisc = value; }
    }

    decimal mDrAmtBasicExcise;
    public decimal DrAmtBasicExcise
    {
      get { return mDrAmtBasicExcise; }
      set { mDrAmtBasicExcise = value; }
    }

    decimal mDrAmtCess;
    public decimal DrAmtCess
    {
      get { return mDrAmtCess; }
      set { mDrAmtCess = value; }
    }

    decimal mDrAmtMisc;
    public decimal DrAmtMisc
    {
      get { return mDrAmtMisc; }
      set { mDrAmtMisc = value; }
    }

    decimal mClBalBasicExcise;
    public decimal ClBalBasicExcise
    {
      get { return mClBalBasicExcise; }
      set { mClBalBasicExcise = value; }
    }

    decimal mClBalAmtCess;
    public decimal ClBalAmtCess
    {
      get { return mClBalAmtCess; }
      set { mClBalAmtCess = value; }
    }

    decimal mClBalMisc;
    public decimal ClBalMisc
    {
      get { return mClBalMisc; }
      set { mClBalMisc = value; }
    }

    /// <summary>
    /// FromDate and ToDate read as DateTime.MinValue until set, and neither setter checks that
    /// FromDate falls on or before ToDate.
    /// </summary>
    DateTime mFromDate;
    public DateTime FromDate
    {
      set { mFromDate = value; }
      get { return mFromDate; }
    }

    DateTime mToDate;
    public DateTime ToDate
    {
      set { mToDate = value; }
      get { return mToDate; }
    }

    /// <summary>
    /// The header strings from Commissionarate to AccountCurrentNo start as null, not empty, until
    /// they are set.
    /// </summary>
    string mCommissionarate;
    public string Commissionarate
    {
      set { mCommissionarate = value; }
      get { return mCommissionarate; }
    }

    string mNameOfExcisableCommodity;
    public string NameOfExcisableCommodity
    {
      set { mNameOfExcisableCommodity = value; }
      get { return mNameOfExcisableCommodity; }
    }

    string mRange;
    public string Range
    {
      set { mRange = value; }
      get { return mRange; }
    }

    string mDivision;
    public string Division
    {
      set { mDivision = value; }
      get { return mDivision; }
    }

    string mEccCodeNo;
    public string EccCodeNo
    {
      set { mEccCodeNo = value; }
      get { return mEccCodeNo; }
    }

    string mCExRegnNo;
    public string CExRegnNo
    {
      set { mCExRegnNo = value; }
      get { return mCExRegnNo; }
    }

    string mAccountCurrentNo;
    public string AccountCurrentNo
    {
      set { mAccountCurrentNo = value; }
      get { return mAccountCurrentNo; }
    }

    /// <summary>
    /// ItemRows is null until a collection is assigned, so readers must set it or test for null
    /// before walking it.
    /// </summary>
    RowCollection mItemRows;
    public RowCollection ItemRows
    {
      set { mItemRows = value; }
      get { return mItemRows; }
    }
  }
}
