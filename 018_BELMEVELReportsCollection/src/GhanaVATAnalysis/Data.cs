/*
 * Holds a VAT analysis summary as auto-properties: applicable and non-applicable values, VAT
 * charged, total invoice value, a separately calculated figure, a display text and nested rows.
 */
using System;
using System.Xml.Xsl;
using System.Xml.Schema;
using System.Xml.Serialization;
using System.Runtime.Remoting;
using BELMEVEL.Reports.Collection;

namespace BELMEVEL.Reports.Collection.GhanaVATAnalysis
{
	[Serializable]
	public class Data : IData
	{
        #region Interface Member

        public decimal VATApplicableValue
        {
            get;
            set;
        }
        public decimal VATNotApplicableValue
        {
            get;
            set;
        }
        public decimal VATCharged
        {
            get;
            set;
        }
        /// <summary>
        /// Not computed from the other amounts; any agreement between them is left to the code that
        /// fills this object.
        /// </summary>
        public decimal TotalInvoiceValue
        {
            get;
            set;
        }
        public decimal ECVATCalculated
        {
            get;
            set;
        }
        public string Text
        {
            get;
            set;
        }

        public IRowCollection Rows { get; set; }
        #endregion

        #region Overrides
        /// <summary>
        /// Returns Text as stored, so the result is null until Text is set.
        /// </summary>
        public override string ToString()
        {
            return this.Text;
        }
        #endregion
    }



}
