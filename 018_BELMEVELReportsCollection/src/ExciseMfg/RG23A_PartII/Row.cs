/*
 * Carries one entry of a register-style report: a voucher date, a serial number, a description, a
 * code and then numbered column values, each kept in a private field behind a plain get/set
 * property. The columns are dates, reference texts and decimal figures, and several figures are
 * split into separate Cess and CVD parts under the same column number. Nothing is computed or
 * checked, because no property reads another. Any totals or relations between columns must be
 * worked out by the code that fills the row.
 */
using System;

namespace BELMEVEL.Reports.Collection.ExciseMfg.RG23A_PartII
{
    /// <summary>
    /// Because the class is marked [Serializable], runtime serialization stores these private
    /// fields, so renaming or retyping one changes the stored form even when its property keeps the
    /// same name.
    /// </summary>
    [Serializable]
    public class Row
    {
        /// <summary>
        /// The three dates are value types and read as default(DateTime) when never set, so an
        /// empty date cell cannot be told apart from that value.
        /// </summary>
        private DateTime mVoucherDate;
        private DateTime mCol4ADate;
        private DateTime mCol9Date;

        /// <summary>
        /// The text fields start null, and SrNo and the column references are strings, so any
        /// ordering by them is textual: "10" comes before "9".
        /// </summary>
        private string mSrNo;
        private string mCethNo;
        private string mDescription;
        private string mCol4B;
        private string mCol4AEntryNo;
        private string mCol5Range;
        private string mCol5Division;
        private string mCol5CustomHouse;
        private string mCol6FolioNo;
        private string mCol6EntryNo;
        private string mCol9No;
        private string mCol13;

        /// <summary>
        /// Every decimal figure starts at 0m, so a column never filled shows as zero rather than
        /// blank.
        /// </summary>
        private decimal mCol3A;
        private decimal mCol3BCVD;
        private decimal mCol3BCess;
        private decimal mCol7a;
        private decimal mCol7b;
        private decimal mCol7cCess;
        private decimal mCol7cCVD;
        private decimal mCol8a;
        private decimal mCol8bCess;
        private decimal mCol8bCVD;
        private decimal mCol10;
        private decimal mCol11Cess;
        private decimal mCol11CVD;
        private decimal mCol12a;
        private decimal mCol12bCess;
        private decimal mCol12bCVD;
        public DateTime VoucherDate
        {
            get { return this.mVoucherDate; }
            set { this.mVoucherDate = value; }
        }
        public DateTime Col9Date
        {
            get { return this.mCol9Date; }
            set { this.mCol9Date = value; }
        }
        public string SrNo
        {
            get { return this.mSrNo; }
            set { this.mSrNo = value; }
        }
        public string Description
        {
            get { return this.mDescription; }
            set { this.mDescription = value; }
        }
        public string CethNo
        {
            get { return this.mCethNo; }
            set { this.mCethNo = value; }
        }
        /// <summary>
        /// Column 3 is held as one A figure and a B figure split into Cess and CVD parts; nothing
        /// in this class adds the B parts together.
        /// </summary>
        public decimal Col3A
        {
            get { return this.mCol3A; }
            set { this.mCol3A = value; }
        }
        public decimal Col3BCess
        {
            get { return this.mCol3BCess; }
            set { this.mCol3BCess = value; }
        }
        public decimal Col3BCVD
        {
            get { return this.mCol3BCVD; }
            set { this.mCol3BCVD = value; }
        }
        public string Col4B
        {
            get { return this.mCol4B; }
            set { this.mCol4B = value; }
        }
        public DateTime Col4ADate
        {
            get { return this.mCol4ADate; }
            set { this.mCol4ADate = value; }
        }
        public string Col4AEntryNo
        {
            get { return this.mCol4AEntryNo; }
            set { this.mCol4AEntryNo = value; }
        }
        public string Col5Range
        {
            get { return this.mCol5Range; }
            set { this.mCol5Range = value; }
        }
        public string Col5Division
        {
            get { return this.mCol5Division; }
            set { this.mCol5Division = value; }
        }
        public string Col5CustomHouse
        {
            get { return this.mCol5CustomHouse; }
            set { this.mCol5CustomHouse = value; }
        }
        public string Col6FolioNo
        {
            get { return this.mCol6FolioNo; }
            set { this.mCol6FolioNo = value; }
        }
        public string Col6EntryNo
        {
            get { return this.mCol6EntryNo; }
            set { this.mCol6EntryNo = value; }
        }
        /// <summary>
        /// Columns 7, 8 and 12 each mix plain figures with Cess and CVD parts, and column 11 has
        /// only the two parts. The setters keep every part independent, so a caller changing one
        /// part must update any related total itself.
        /// </summary>
        public decimal Col7a
        {
            get { return this.mCol7a; }
            set { this.mCol7a = value; }
        }
        public decimal Col7b
        {
            get { return this.mCol7b; }
            set { this.mCol7b = value; }
        }
        public decimal Col7cCess
        {
            get { return this.mCol7cCess; }
            set { this.mCol7cCess = value; }
        }
        public decimal Col7cCVD
        {
            get { return this.mCol7cCVD; }
            set { this.mCol7cCVD = value; }
        }
        public decimal Col8a
        {
            get { return this.mCol8a; }
            set { this.mCol8a = value; }
        }
        public decimal Col8bCess
        {
            get { return this.mCol8bCess; }
            set { this.mCol8bCess = value; }
        }
        public decimal Col8bCVD
        {
            get { return this.mCol8bCVD; }
            set { this.mCol8bCVD = value; }
        }
        public string Col9No
        {
            get { return this.mCol9No; }
            set { this.mCol9No = value; }
        }
        public decimal Col10
        {
            get { return this.mCol10; }
            set { this.mCol10 = value; }
        }
        public decimal Col11Cess
        {
            get { return this.mCol11Cess; }
            set { this.mCol11Cess = value; }
        }
        public decimal Col11CVD
        {
            get { return this.mCol11CVD; }
            set { this.mCol11CVD = value; }
        }
        public decimal Col12a
        {
            get { return this.mCol12a; }
            set { this.mCol12a = value; }
        }
        public decimal Col12bCess
        {
            get { return this.mCol12bCess; }
            set { this.mCol12bCess = value; }
        }
        public decimal Col12bCVD
        {
            get { return this.mCol12bCVD; }
            set { this.mCol12bCVD = value; }
        }
        public string Col13
        {
            get { return this.mCol13; }
            set { this.mCol13 = value; }
        }

        /// <summary>
        /// Returns object's default text, the full type name, so logging a row shows no field
        /// values.
        /// </summary>
        public override string ToString()
        {
            return base.ToString();
        }
    }
}
