/*
 * Holds one letter of credit's report data: its name, its opening date and an outstanding-row
 * collection, all set by the caller. ToString joins these three into a single line.
 */
using System;


namespace BELMEVEL.Reports.Collection.LetterOfCredit
{
    [Serializable]
    public class Data : IData
    {
        #region Fields
        #region Object Instances
        IRowCollection mRows;

        #endregion

        #region Other Fields
        string mLCName;
        /// <summary>
        /// The opening date is DateTime.MinValue until it is set.
        /// </summary>
        DateTime mLcOpeningDate;

        #endregion

        #endregion

        #region Properties

        /// <summary>
        /// Total Outstandings on a LC
        /// </summary>
        public IRowCollection Rows
        {
            get { return mRows; }

            set { mRows = value; }
        }
        /// <summary>
        /// LC Name 
        /// </summary>
        public string LCName
        {
            get { return mLCName; }
            set { mLCName = value; }
        }
        /// <summary>
        /// LC Opening Date
        /// </summary>
        public DateTime LcOpeningDate
        {
            get { return mLcOpeningDate; }
            set { mLcOpeningDate = value; }
        }


        #endregion

        #region FatalMethods


        public override string ToString()
        {
            // The output is comma-separated in the order rows, name, date, for example "<rows
            // text>, LC-A, <date>". The date uses the current culture's default format. If Rows is
            // unset this throws NullReferenceException, and a null LCName prints as empty.
            return string.Format("{0}, {1}, {2}", Rows.ToString(), LCName, LcOpeningDate);
        }

        #endregion

    }
}
