/*
 * Carries the totals for one ledger line of a cost break-up: opening, transaction and closing
 * amounts, each split into debit and credit, together with a collection of detail rows. All six
 * totals are plain stored decimals set by the caller. None is computed from another or from the
 * rows, so a closing figure need not match opening plus transactions unless whatever fills the
 * object makes it so. The text form is taken from the first detail row.
 */
using System;
using System.Xml.Xsl;
using System.Xml.Schema;
using System.Xml.Serialization;
using System.Runtime.Remoting;
using BELMEVEL.Reports.Collection;

namespace BELMEVEL.Reports.Collection.CostBreakUpOfLedger
{
    [Serializable]
    public class MainRow : IMainRow
    {
        #region Interface Members

        /// <summary>
        /// Without initializers all six totals start at zero until a caller sets them.
        /// </summary>
        decimal mOpeningDrTotal;
        decimal mOpeningCrTotal;
        decimal mClosingDrTotal;
        decimal mClosingCrTotal;
        decimal mTransactionDrTotal;
        decimal mTransactionCrTotal;

        /// <summary>
        /// Stays null until assigned, and ToString depends on it being set.
        /// </summary>
        IRowCollection mRows;
        public IRowCollection Rows
        {
            get
            {
                return mRows;
            }
            set
            {
                mRows = value;
            }
        }

        public decimal TransactionCrTotal
        {
            get
            {
                return mTransactionCrTotal;
            }
            set
            {
                mTransactionCrTotal = value;
            }
        }

        public decimal TransactionDrTotal
        {
            get
            {
                return mTransactionDrTotal;
            }
            set
            {
                mTransactionDrTotal = value;
            }
        }

        public decimal ClosingCrTotal
        {
            get
            {
                return mClosingCrTotal;
            }
            set
            {
                mClosingCrTotal = value;
            }
        }

        public decimal ClosingDrTotal
        {
            get
            {
                return mClosingDrTotal;
            }
            set
            {
                mClosingDrTotal = value;
            }
        }

        public decimal OpeningCrTotal
        {
            get
            {
                return mOpeningCrTotal;
            }
            set
            {
                mOpeningCrTotal = value;
            }
        }

        public decimal OpeningDrTotal
        {
            get
            {
                return mOpeningDrTotal;
            }
            set
            {
                mOpeningDrTotal = value;
            }
        }
        #endregion

        #region Overrides

        public override string ToString()
        {
            // Casting the first row to IData throws InvalidCastException if that row doesn't
            // implement the interface. A null Rows throws before the index is read.
            return ((IData)this.Rows[0]).Text;
        }

        #endregion
    }
}
