/*
 * Holds one line of a monthly fund-flow statement: an ID, a display position, a name, opening and
 * closing amounts, the fund-flow amount, and an optional nested collection of child rows. Values
 * are only stored; FundFlow is not derived from Opening and Closing, so the caller supplies all
 * three.
 */
using System;

using BELMEVEL.Reports.Collection.MonthlyFundFlowData;

namespace BELMEVEL.Reports.Collection.MonthlyFundFlowData
{
    [Serializable]
    public class Row : IRow
    {

        #region Private Members
        private int mPositionIndex;
        private string mID;
        private string mName;
        private decimal mOpening;
        private decimal mClosing;
        private decimal mFundFlow;
        private IRowCollection mRows;
        #endregion

        #region  Properties
        
        public int PositionIndex
        {
            get { return mPositionIndex; }
            set { mPositionIndex = value; }
        }

        public string Name
        {
            get { return mName; }
            set { mName = value; }
        }

        public string ID
        {
            get { return mID; }
            set { mID = value; }
        }

        public decimal FundFlow
        {
            get { return mFundFlow; }
            set { mFundFlow = value; }
        }

        public decimal Closing
        {
            get { return mClosing; }
            set { mClosing = value; }
        }

        public decimal Opening
        {
            get { return mOpening; }
            set { mOpening = value; }
        }


        public IRowCollection Rows
        {
            get { return mRows; }
            set { mRows = value; }
        }

        #endregion

        /// <summary>
        /// Leaves every field at its default: null strings and Rows, and zero amounts and position.
        /// </summary>
        public Row()
        {
        }

        /// <summary>
        /// Rows is not set here and stays null until assigned, so code that walks the tree has to
        /// check it before enumerating.
        /// </summary>
        public Row(string id, int positionIndex, string name, decimal opamt, decimal clamt, decimal ffamt)
        {
            mID = id;
            mName = name;
            mPositionIndex = positionIndex;
            mOpening = opamt;
            mClosing = clamt;
            mFundFlow = ffamt;
        }

        public override string ToString()
        {
            return "Monthly[" + mID + " - " + mName + "]";
        }

    }

}
