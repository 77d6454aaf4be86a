/*
 * Wraps a MainRowCollection, which is null until the caller assigns MainRows.
 */
using System;


namespace BELMEVEL.Reports.Collection.ExciseTrading.ExciseTradingRG23D
{
    [Serializable]
    public class Data
    {
        MainRowCollection mMainRows;
        
        #region Properties

        public MainRowCollection MainRows
        {
            get { return mMainRows; }

            set { mMainRows = value; }
        }
        #endregion
    }


}
