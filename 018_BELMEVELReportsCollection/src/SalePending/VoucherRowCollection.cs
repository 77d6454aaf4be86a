/*
 * Holds IVoucherRow items under a Section label, which starts as null and is stored only.
 */
using System;
using System.Text;

namespace BELMEVEL.Reports.Collection.SalePending
{
    [Serializable]
    public class VoucherRowCollection : MyCollection<IVoucherRow>, IVoucherRowCollection
    {
        private string mSection;

        public string Section
        {
            get { return mSection; }
            set { mSection = value; }
        }
        #region ToString
        /// <summary>
        /// Section is not written; the output is just each row's text joined in enumeration order.
        /// </summary>
        public override string ToString()
        {
            StringBuilder s = new StringBuilder(500);

            foreach (IVoucherRow item in this)
                s.Append(item.ToString());
            return s.ToString();
        }
        #endregion
    }
}
