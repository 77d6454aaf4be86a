/*
 * Holds one line of a VAT return: a serial number, particulars text and an amount. ToString writes
 * a <Row> fragment, and CompareTo orders rows by serial number.
 */
using System;
using System.Text;

namespace BELMEVEL.Reports.Collection.ValueAddedTaxReturn
{
	[Serializable]
	public class Row : IRow, IComparable
	{
		#region Variables
		private string mParticulars;
		private int mSrNo;

		private decimal mAmount;
		#endregion

		#region ToString
        public override string ToString()
        {
            StringBuilder s = new StringBuilder(500);
            s.Append("<Row>");

            s.Append("<Particulars>");
            s.Append(this.Particulars);
            s.Append("</Particulars>");

            s.Append("<SrNo>");
            // SrNo is appended as an int, so it prints in plain decimal digits; an unset value
            // prints 0.
            s.Append(this.SrNo);
            s.Append("</SrNo>");

            s.Append("<Amount>" + this.Amount.ToString() + "</Amount>");

            s.Append("</Row>");
            return s.ToString();
        }
        #endregion


        #region Public Properties

        public string Particulars
        {
            get { return this.mParticulars; }
            set { this.mParticulars = value; }
        }
		
		public int SrNo
		{
			get{return this.mSrNo;}
			set{this.mSrNo=value;}
		}

        public decimal Amount
        {
            get { return this.mAmount; }
            set { this.mAmount = value; }
        }

        #endregion

        #region IComparable Members

        /// <summary>
        /// Compares SrNo numerically, so 2 sorts before 10, which a text comparison would reverse.
        /// </summary>
        public int CompareTo(object obj)
        {
            // If obj is not a Row, the cast throws InvalidCastException, and a null obj throws
            // NullReferenceException on the next line.
            Row r = (Row)obj;
            return this.SrNo.CompareTo(r.SrNo);
        }

        #endregion
    }
}
