/*
 * Holds one row of values for the Annexure V For Job Party report as a serializable plain data
 * object. Each public property reads and writes its own private field with no validation,
 * conversion or link to any other property, so callers may set them in any order. A property that
 * is never set keeps its type default.
 */
using System;
using System.Data.SqlClient;

namespace BELMEVEL.Reports.Collection.ExciseMfg.AnnexureVForJobParty
{
    #region Summary

    /*CLASS SUMMARY

    NAME
    
        Annexure V For Job Party
     
    DESCRIPTION
    
        This class holds one row of the Annexure V For Job Party report.

    */

    #endregion Summary

    #region Class

    [Serializable]
    public class Row
    {
        /// <summary>
        /// Because the class is marked Serializable, formatter-based serialization stores these
        /// private fields by name, so renaming a field changes the serialized form.
        /// </summary>
        private DateTime mCol1;
        /// <summary>
        /// Date fields left unset read back as DateTime.MinValue, not null, so a reader cannot tell
        /// an unset date from one set to that value.
        /// </summary>
        private DateTime mCol12Date;
        private DateTime mCol3Date;
        private decimal mCol11;
        /// <summary>
        /// Integer and decimal fields start at zero, so an unset Col4No reads as 0.
        /// </summary>
        private int mCol4No;
        
        public DateTime Col1
        {
            get { return this.mCol1; }
            set { this.mCol1 = value; }
        }

        public DateTime Col3Date
        {
            get { return this.mCol3Date; }
            set { this.mCol3Date = value; }
        }

        public decimal Col11
        {
            get { return mCol11; }
            set { mCol11 = value; }
        }
        public int Col4No
        {
            get { return this.mCol4No; }
            set { this.mCol4No = value; }
        }

        /// <summary>
        /// CHALLAN NO
        /// </summary>
        private string mCol2;
        /// <summary>
        /// The setter stores the value as given, so null and empty strings are kept unchanged.
        /// </summary>
        public string Col2
        {
            get { return mCol2; }
            set { mCol2 = value; }
        }
        
        private string mCol2Address;
        public string Col2Address
        {
            get { return mCol2Address; }
            set { mCol2Address = value; }
        }

        private string mCol5;
        public string Col5
        {
            get { return mCol5; }
            set { mCol5 = value; }
        }

        private string mCol10Name;
        /// <summary>
        /// Col10Name is stored apart from the decimal Col10, and setting either leaves the other
        /// unchanged.
        /// </summary>
        public string Col10Name
        {
            get { return mCol10Name; }
            set { mCol10Name = value; }
        }

        private string mCol3;
       
        public string Col3
        {
            get { return mCol3; }
            set { mCol3 = value; }
        }
        private decimal mCol6;
        public decimal Col6
        {
            get { return mCol6; }
            set { mCol6 = value; }
        }
        private decimal mCol10;
        public decimal Col10
        {
            get { return mCol10; }
            set { mCol10 = value; }
        }

        private decimal mCol15;

        public decimal Col15
        {
            get { return mCol15; }
            set { mCol15 = value; }
        }
        private decimal mCol16;

         
        public decimal Col16
        {
            get { return mCol16; }
            set { mCol16 = value; }
        }
        private decimal mCol17;
        public decimal Col17
        {
            get { return mCol17; }
            set { mCol17 = value; }
        }


        private string mCol4;

        /// <summary>
        /// Col4 is a string held apart from the integer Col4No, so the two can be set independently
        /// and need not agree.
        /// </summary>
        public string Col4
        {
            get { return this.mCol4; }
            set { this.mCol4 = value; }
        }
        private decimal mCol9;

        public decimal Col9
        {
            get { return mCol9; }
            set { mCol9 = value; }
        }

        private decimal mCol13;

        public decimal Col13
        {
            get { return mCol13; }
            set { mCol13 = value; }
        
        }
        private decimal mCol14;

        public decimal Col14
        {
            get { return mCol14; }
            set { mCol14 = value; }

        }
        /// <summary>
        /// Col3No is a third value beside the string Col3 and the date Col3Date, and none of the
        /// three is derived from the others.
        /// </summary>
        private int mCol3No;

        public int Col3No
        {
            get { return this.mCol3No; }
            set { this.mCol3No = value; }
        
        }
        /// <summary>
        /// Col12Date uses the field declared with the other date fields at the top of the class.
        /// </summary>
        public DateTime Col12Date
        {
            get { return this.mCol12Date; }
            set { this.mCol12Date = value; }
        }
        private string mCol7;

        public string Col7
        {
            get { return this.mCol7; }
            set { this.mCol7 = value; }
        }

        private string mCol8;

        /// <summary>
        /// Col8, like every string property here, is null until it is set.
        /// </summary>
        public string Col8
        {
            get { return this.mCol8; }
            set { this.mCol8 = value; }
        }
    }


    #endregion Class


}
