/*
 * Carries a transfer analysis for one voucher type: the rows, plus totals, quantities, symbols and
 * decimal places held as separate pairs for production and for consumption. None of the totals or
 * quantities is derived from Rows. They stay exactly as the builder sets them, so the builder must
 * keep them in step with the rows. ToString depends only on Rows.
 */
using System;
using System.Text;

namespace BELMEVEL.Reports.Collection.TransferAnalysis 
{
    [Serializable]
    public class Data : IData
    {
    
        #region IData Members    
        private IRowCollection mRows;
        public IRowCollection Rows
        {
            get { return mRows; }
            set { mRows = value; }
        }
        private String mVoucherTypeName;
        public String VoucherTypeName
        {
            get { return mVoucherTypeName; }
            set { mVoucherTypeName = value; }
        }
        private string mProdSymbol;
        public string ProdSymbol
        {
            get { return mProdSymbol; }
            set { mProdSymbol = value; }
        }
        private string mConsSymbol;
        public string ConsSymbol
        {
            get { return mConsSymbol; }
            set { mConsSymbol = value; }
        }
        private decimal mProductionValueTotal;
        public decimal ProductionValueTotal
        {
            get { return mProductionValueTotal; }
            set { mProductionValueTotal = value; }
        }
        private decimal mConsumptionValueTotal;
        public decimal ConsumptionValueTotal
        {
            get { return mConsumptionValueTotal; }
            set { mConsumptionValueTotal = value; }
        }
        /// <summary>
        /// Typed decimal, like ConsDecimalPlaces below. Code that uses it as a digit count, for
        /// example with Math.Round or in a format string, must convert it to int first.
        /// </summary>
        private decimal mProddeimalPlaces;
        public decimal ProddeimalPlaces
        {
            get { return mProddeimalPlaces; }
            set { mProddeimalPlaces = value; }
        }
        private decimal mProductionValueQuantity;
        public decimal ProductionValueQuantity
        {
            get { return mProductionValueQuantity; }
            set { mProductionValueQuantity = value; }
        }
        private decimal mConsumptionValueQuantity;
        public decimal ConsumptionValueQuantity
        {
            get { return mConsumptionValueQuantity; }
            set { mConsumptionValueQuantity = value; }
        }
        public decimal ConsDecimalPlaces
        {
            get { return mConsDecimalPlaces; }
            set { mConsDecimalPlaces = value; }
        }
        private decimal mConsDecimalPlaces;

        /// <summary>
        /// Rows must be set first, since foreach over null throws. "Rows:" is appended with no line
        /// break, so the first row shares its line. With two rows the result is "Rows:" followed by
        /// row one and a newline, then row two and a newline. With no rows it is just "Rows:".
        /// </summary>
        public override string ToString()
        {
            StringBuilder s = new StringBuilder();
            s.Append("Rows:");
            foreach (IRow item in Rows)
            {
                s.AppendLine(item.ToString());
            }
            return s.ToString();
        }

        #endregion
    }
}
