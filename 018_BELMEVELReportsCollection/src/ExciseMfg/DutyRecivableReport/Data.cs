/*
 * Holds one duty receivable report: a name, a from date, a closing date, a duty available date, a
 * total and its item rows. ToString writes them as a <Data> fragment, with each row's own text
 * following the header fields.
 */
using System;
using System.Text;

namespace BELMEVEL.Reports.Collection.ExciseMfg.DutyRecivableReport
{
	[Serializable]
	public class Data
	{
		private RowCollection mItemRows;
		private DateTime mFromDate;
		private DateTime mToDate;
		private DateTime mDutyAvailableDate;
        private decimal mTotal;
        private string mName;

        public string Name
        {
            get { return mName; }
            set { mName = value; }
        }

        public DateTime FromDate
        {
            get { return mFromDate; }
            set { mFromDate = value; }
        }

        public DateTime ToDate
        {
            get { return mToDate; }
            set { mToDate = value; }
        }

        public DateTime DutyAvailableDate
        {
            get { return mDutyAvailableDate; }
            set { mDutyAvailableDate = value; }
        }

        public decimal Total
        {
            get { return mTotal; }
            set { mTotal = value; }
        }
        /// <summary>
        /// Stays null until assigned, and ToString enumerates it without a null check.
        /// </summary>
        public RowCollection ItemRows
		{
			get{return mItemRows;}
			set{mItemRows=value;}
		}

        #region ToString
        /// <summary>
        /// Fields are written in a fixed order: Name, ClosingDate, DutyAvailableDate, Total,
        /// FromDate, then the rows. Name is appended as raw text, and a null Name appends nothing.
        /// </summary>
        public override string ToString()
        {
            StringBuilder s = new StringBuilder(500);
            s.Append("<Data>");
            s.Append("<Name>");
            s.Append(this.Name);
            s.Append("</Name>");
            s.Append("<ClosingDate>");
            // ToDate goes out under the ClosingDate tag through DateTime's default formatting, so
            // it includes the time part. DutyAvailableDate and FromDate use ToShortDateString and
            // show only the date. Both forms follow the current culture.
            s.Append(this.ToDate);
            s.Append("</ClosingDate>");

            s.Append("<DutyAvailableDate>" + this.DutyAvailableDate.ToShortDateString() + "</DutyAvailableDate>");
            s.Append("<Total>" + this.Total.ToString() + "</Total>");
            s.Append("<FromDate>" + this.FromDate.ToShortDateString() + "</FromDate>");

            // ItemRows must be set before calling ToString, or the foreach throws
            // NullReferenceException. An empty collection just adds no rows between FromDate and
            // </Data>.
            foreach (Row item in this.ItemRows)
                s.Append(item.ToString());

            s.Append("</Data>");
            return s.ToString();
        }
        #endregion
	}
}
