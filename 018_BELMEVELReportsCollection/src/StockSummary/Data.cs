/*
 * A serializable stock summary container holding one row collection, which is null until assigned.
 * Its text form is built by StockSummaryData.DataToString, which receives this object.
 */
#region NameSpaces

using System;

#endregion
namespace BELMEVEL.Reports.Collection.StockSummary
{
    [System.Serializable()]
    public class Data : IData 
    {

        #region Events
        #endregion

        #region Variables

        private IRowCollection mRows;

		#endregion

        #region Constructors

        #endregion

        #region Properties
        public IRowCollection Rows
        { get { return mRows; } set { mRows = value; } }
        #endregion

        #region Methods
        public override string ToString()
        {
            return StockSummaryData.DataToString(this);
        }
        #endregion

    }


}
