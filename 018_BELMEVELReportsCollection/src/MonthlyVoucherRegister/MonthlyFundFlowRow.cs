using System;

namespace BELMEVEL.Reports.Collection.MonthlyVoucherRegister
{
    /// <summary>
    /// Describes a row of Fund-Flow Voucher.
    /// </summary>
    [Serializable()]
    public class MonthlyFundFlowRow : IMonthlyFundFlowRow
    {
      #region Private Members
      /// <summary>
      /// Voucher counts are held as decimal although the values are whole numbers; keep the type if
      /// other code writes to them.
      /// </summary>
      private decimal mTotalVouchers;
      /// <summary>
      /// Cancelled is stored on its own and is not taken out of TotalVouchers here; any netting has
      /// to be done by the caller.
      /// </summary>
      private decimal mCancelled;
      private string mParticulars;
      /// <summary>
      /// RangeMin and RangeMax mark the bounds of the period, but nothing here checks that RangeMin
      /// is not later than RangeMax.
      /// </summary>
      private DateTime mRangeMin;
      private DateTime mRangeMax;

      #endregion

      #region Default Constructor
      public MonthlyFundFlowRow() { }
      #endregion

      #region Public Properties

      /// <summary>
      /// Gets the total number of cancelled vouchers for the given particular for a given period.
      /// </summary>
      public decimal Cancelled {
          get { return this.mCancelled; }
          set { this.mCancelled = value; }
      }

      /// <summary>
      /// Gets the total number of vouchers for the given particular for a given period.
      /// </summary>
      public decimal TotalVouchers {
          get { return this.mTotalVouchers; }
          set { this.mTotalVouchers = value; }
      }

      /// <summary>
      /// Gets the name of the particulars whose collection is monitored.
      /// </summary>
      public string Particulars {
          get { return this.mParticulars; }
          set { this.mParticulars = value; }
      }

      /// <summary>
      /// Gets the date of the end of range.
      /// </summary>
      public DateTime RangeMax {
          get { return this.mRangeMax; }
          set { this.mRangeMax = value; }
      }

      /// <summary>
      /// Gets the date of the beginning of range.
      /// </summary>
      public DateTime RangeMin {
          get { return this.mRangeMin; }
          set { this.mRangeMin = value; }
      }

      #endregion

      #region Overrides
      /// <summary>
      /// Shows Particulars, which is null until set.
      /// </summary>
      public override string ToString() {
          return this.Particulars;
      }
      #endregion
    }
}
