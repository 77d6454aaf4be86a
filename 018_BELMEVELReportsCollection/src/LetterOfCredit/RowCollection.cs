/*
 * Collects IRow items on MyCollection as an IRowCollection and adds two collection-wide figures,
 * VatAmount and AssessableValue.
 */
using System;
using System.Text;
using System.Xml.Serialization;

namespace BELMEVEL.Reports.Collection.LetterOfCredit
{
    [Serializable]
    public class RowCollection : MyCollection<IRow>, IRowCollection
    {
        /// <summary>
        /// Both figures default to 0m and are stored as given. They are not summed from the rows,
        /// so whoever fills the rows must set them too.
        /// </summary>
        private decimal mVatAmount;
        private decimal mAssessableValue;
        public decimal VatAmount
        {
            get { return this.mVatAmount; }
            set { this.mVatAmount = value; }
        }
        public decimal AssessableValue
        {
            get { return this.mAssessableValue; }
            set { this.mAssessableValue = value; }
        }
        public override string ToString()
        {
            StringBuilder s = new StringBuilder();

            this.ForEach(item =>
            {
                
            });
            int l = s.ToString().Length;
            if (l > 0)
            {
                return s.ToString().Substring(0, l - 1);
            }
            return base.ToString();
        }
    }
}
