/*
 * Carries a daily production report: the factory name and address, the item rows and a total
 * quantity. TotalQuantity is stored as given and is not summed from ItemRows, so whoever fills the
 * object must keep the two in step.
 */
using System;
using System.Text;

namespace BELMEVEL.Reports.Collection.ExciseMfg.DailyProduction
{
    [Serializable]
    public class Data : IData 
    {
        #region IData Members

        private RowCollection mItemRows;  
        private string mNameOfFactory;
        private string mAddress;
        private decimal mTotalQuantity;

        public decimal TotalQuantity
        {
            get { return mTotalQuantity; }
            set { mTotalQuantity = value; }
        }

        public string NameOfFactory
        {
            set { mNameOfFactory = value; }
            get { return mNameOfFactory; }
        }

        public string Address
        {
            get { return mAddress; }
            set { mAddress = value; }
        }

        public RowCollection ItemRows
        {
            get { return mItemRows; }
            set { mItemRows = value; }
        }
        #endregion

        /// <summary>
        /// ItemRows must be set first, since foreach over a null collection throws. Each element is
        /// cast to IRow, and an empty collection gives an empty string.
        /// </summary>
        public override string ToString()
        {
            StringBuilder s = new StringBuilder();
            foreach (IRow item in ItemRows)
            {
                s.AppendLine(String.Format("Row ItemName={0},Quantity={1}", item.Description, item.Quantity));
            }
            return s.ToString();
        } 


    }
}
