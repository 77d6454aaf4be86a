/*
 * Holds one ageing-analysis result as a Dictionary of Row values keyed by string, together with a
 * separate row collection, a date-range collection and a ConraFor string. The caller sets all of
 * these after construction, and nothing here links them. ToString prints only Rows.
 */
using System;


namespace BELMEVEL.Reports.Collection.AgeingAnalysis
{
    [Serializable]
    public class Data : System.Collections.Generic.Dictionary<string, Row>, IData
    {
        /// <summary>The rows grouped by ageing period (the key is the period in days), and the
        /// side ("Dr"/"Cr") the amounts are shown on.</summary>
        public string ConraFor { get; set; }

        /// <summary>
        /// The base Dictionary rebuilds its entries from info here, and a serializable Dictionary
        /// subclass needs this to be deserialized.
        /// </summary>
        protected Data(System.Runtime.Serialization.SerializationInfo info, System.Runtime.Serialization.StreamingContext context) : base(info, context) { }

        #region Fields
        #region Object Instances
        IRowCollection mRows;
        IDateRangeCollection mDateRanges;
        #endregion

        #endregion

        #region Constructors
        public Data()
        {

        }

        #endregion

        #region Properties

        public IRowCollection Rows
        {
            get { return mRows; }
            set { mRows = value; }
        }

        public IDateRangeCollection DateRanges
        {
            get { return mDateRanges; }
            set { mDateRanges = value; }
        }

        #endregion

        #region FatalMethods

        public override string ToString()
        {
            // If Rows was never assigned, this throws NullReferenceException.
            return Rows.ToString();
        }

        #endregion
    }
}
