/*
 * Holds the column values of one register row as plain get/set properties. These are a voucher
 * date, a date and number pair for column 19, one text column (Col9), and decimal columns. Nothing
 * is computed, validated or cross-checked here. The caller fills every field, and fields left
 * unset keep the C# defaults.
 */
using System;



namespace BELMEVEL.Reports.Collection.ExciseMfg.RG_I
{
    /// <summary>
    /// Binary serialization stores this class field by field, so renaming or retyping a private
    /// field changes the stored form.
    /// </summary>
    [Serializable]
    public class Row
    {
        /// <summary>
        /// Until it is set, VoucherDate is DateTime.MinValue rather than a real date.
        /// </summary>
        DateTime mVoucherDate;
        /// <summary>
        /// Col19Date and Col19No are set independently. Nothing keeps them consistent, so a row can
        /// hold a number with a MinValue date.
        /// </summary>
        DateTime mCol19Date;     
        /// <summary>
        /// Col9 is the only text column, and it is null until assigned.
        /// </summary>
        string mCol9;
        int mCol19No;
        /// <summary>
        /// Every decimal column starts at 0. A zero can therefore mean either a real zero or a
        /// value that was never set.
        /// </summary>
        decimal mCol2;
        decimal mCol3;
        decimal mCol4;
        decimal mCol5;
        decimal mCol6;
        decimal mCol7;
        decimal mCol8;
        decimal mCol12;
        decimal mCol13;
        decimal mCol10;
        decimal mCol14;
        decimal mCol15;
        decimal mCol16;
        decimal mCol17;
        decimal mCol18;

        #region Properties
        public DateTime VoucherDate
        {
            get { return mVoucherDate; }
            set { mVoucherDate = value; }
        }
        public DateTime Col19Date
        {
            get { return mCol19Date; }
            set { mCol19Date = value; }
        }
        public string Col9
        {
            get { return mCol9; }
            set { mCol9 = value; }
        }
        public int Col19No
        {
            get { return mCol19No; }
            set { mCol19No = value; }
        }
        public decimal Col2
        {
            get { return mCol2; }
            set { mCol2 = value; }
        }
        public decimal Col3
        {
            get { return mCol3; }
            set { mCol3 = value; }
        }
        public decimal Col4
        {
            get { return mCol4; }
            set { mCol4 = value; }
        }
        public decimal Col5
        {
            get { return mCol5; }
            set { mCol5 = value; }
        }
        public decimal Col6
        {
            get { return mCol6; }
            set { mCol6 = value; }
        }
        public decimal Col7
        {
            get { return mCol7; }
            set { mCol7 = value; }
        }
        public decimal Col8
        {
            get { return mCol8; }
            set { mCol8 = value; }
        }
        public decimal Col12
        {
            get { return mCol12; }
            set { mCol12 = value; }
        }
        public decimal Col13
        {
            get { return mCol13; }
            set { mCol13 = value; }
        }
        public decimal Col10
        {
            get { return mCol10; }
            set { mCol10 = value; }
        }
        public decimal Col14
        {
            get { return mCol14; }
            set { mCol14 = value; }
        }
        public decimal Col15
        {
            get { return mCol15; }
            set { mCol15 = value; }
        }
        public decimal Col16
        {
            get { return mCol16; }
            set { mCol16 = value; }
        }
        public decimal Col17
        {
            get { return mCol17; }
            set { mCol17 = value; }
        }
        public decimal Col18
        {
            get { return mCol18; }
            set { mCol18 = value; }
        }
        #endregion
    }
}
