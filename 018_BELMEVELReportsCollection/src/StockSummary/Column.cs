/*
 * Holds one column's figures in a stock summary row: quantity, rate, value, consumption and a
 * quantity in an alternate unit with its symbol, plus the heading and subheading shown above the
 * column. Every value is stored as given; nothing here ties Value to Quantity times Rate.
 */
using System;

namespace BELMEVEL.Reports.Collection.StockSummary
{
    [Serializable]
    public class Column : IColumn
    {
        decimal mQuantity;
        decimal mRate;
        decimal mValue;
        decimal mAltUnitQuantity;
        decimal mConsumption;
        string mAltUnitSymbol;
        string mSymbol;
        string mHeading;
        string mSubHeading;


        public decimal AltUnitQuantity { get; set; }
        public decimal Value { get; set; }
        public decimal Rate { get; set; }
        public decimal Quantity { get; set; }
        public decimal Consumption { get; set; }
        public string Symbol { get; set; }
        public string AltUnitSymbol { get; set; }
        public string SubHeading { get; set; }
        public string Heading { get; set; }

        public override string ToString()
        {
            return base.ToString();
        }
    }
}
