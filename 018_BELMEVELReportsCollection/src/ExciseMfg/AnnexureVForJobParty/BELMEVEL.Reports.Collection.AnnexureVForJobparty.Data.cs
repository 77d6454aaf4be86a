/*
 * Holds the heading of an Annexure V job party report and its item rows: a name, ECCNo, CxRegNo, a
 * FromDate to ToDate period, and ItemRows. Every value is stored as given, with no checks. No
 * constructor is declared, so a new instance has null strings, default dates and a null ItemRows
 * until these are assigned or positionData runs.
 */
using System;
namespace BELMEVEL.Reports.Collection.ExciseMfg.AnnexureVForJobParty
{
    #region Class Data
    /// <summary>
    /// Serializable includes every field, DisplayOptions' backing field among them, so any object
    /// placed in DisplayOptions must itself be serializable when binary serialization is used.
    /// </summary>
    [Serializable()]
    public class Data
    {
        #region Members
            /// <summary>
            /// These five fields are public and the properties below only read and write them, so
            /// setting a field or its property has the same effect.
            /// </summary>
            public System.DateTime mFromDate;
            public System.DateTime mToDate;
            public string mName;
            public string mECCNo;
            public string mCxRegNo;
            /// <summary>
            /// This field is private and no constructor sets it, so it stays null until ItemRows is
            /// assigned or positionData runs.
            /// </summary>
            private RowCollection mItemRows;        
        #endregion
        #region Properties
             public string Name
             {
                 get { return this.mName; }
                 set { this.mName = value; }
             }
            public string ECCNo
            {
                 get { return this.mECCNo; }
                 set { this.mECCNo = value; }
            }
            public string CxRegNo
            {
                 get { return this.mCxRegNo; }
                    set { this.mCxRegNo = value; }
            }
            public DateTime FromDate
            {
                get { return this.mFromDate; }
                set { this.mFromDate = value;}
            }

            public DateTime ToDate
            {
                 get { return this.mToDate; }
                 set { this.mToDate = value;}
            }
            public RowCollection ItemRows
            {
                get { return this.mItemRows; }
                set { this.mItemRows = value; }
            }
        #endregion
        #region Report options
        /// <summary>The options the report was asked with (a ParamRG23_A_PartII of the reports).</summary>
        public object DisplayOptions { get; set; }
        /// <summary>Readies the data for its rows: gives it an empty ItemRows when it has none.</summary>
        public void positionData()
        {
            // An existing collection, even a filled one, is left as it is, so calling this more
            // than once changes nothing.
            if (mItemRows == null) mItemRows = new RowCollection();
        }
        #endregion
        #region Base Members
        /// <summary>
        /// Returns mName unchanged, so a Data whose Name was never set gives null.
        /// </summary>
        public override string ToString()
        {
            return (this.mName);
        }
        #endregion
    }
    #endregion
}
