/*
 * Holds the header values of one return as plain serializable properties (three DateTime values
 * and five strings) plus a RowCollection of item rows; setters store values as given, with no
 * checks and nothing derived.
 */
using System;

namespace BELMEVEL.Reports.Collection.ExciseMfg.FormEr6
{
    [Serializable]
    public class Data
    {
        /// <summary>
        /// DateTime is a value type, so an unset date reads as default(DateTime) rather than null,
        /// and callers cannot tell "not set" apart from that value.
        /// </summary>
        private DateTime mDate1;
        private DateTime mDate2;
        private DateTime mReceiptDate;
        private string mNameOfManufacturer;
        private string mPanNumber;
        private string mReturnMonth;
        private string mPlace1;
        private string mPlace2;
        public DateTime ReceiptDate
        {
            get { return this.mReceiptDate; }
            set { this.mReceiptDate = value; }
        }
        public DateTime Date1
        {
            get { return this.mDate1; }
            set { this.mDate1 = value; }
        }
        public DateTime Date2
        {
            get { return this.mDate2; }
            set { this.mDate2 = value; }
        }
        /// <summary>
        /// Starts null and nothing here creates it, so ItemRows must be assigned before a caller
        /// enumerates it.
        /// </summary>
        private RowCollection mItemRows = null;
        public string NameOfManufacturer
        {
            get { return this.mNameOfManufacturer; }
            set { this.mNameOfManufacturer = value; }
        }
        public string PanNumber
        {
            get { return this.mPanNumber; }
            set { this.mPanNumber = value; }
        }
        public string ReturnMonth
        {
            get { return this.mReturnMonth; }
            set { this.mReturnMonth = value; }
        }
        public string Place1
        {
            get { return this.mPlace1; }
            set { this.mPlace1 = value; }
        }
        public string Place2
        {
            get { return this.mPlace2; }
            set { this.mPlace2 = value; }
        }
        public RowCollection ItemRows
        {
            get { return this.mItemRows; }
            set { this.mItemRows = value; }
        }
        /// <summary>
        /// Falls back to object's ToString, which gives the type's full name and no field values.
        /// </summary>
        public override string ToString()
        {
            return base.ToString();
        }
    }
}
