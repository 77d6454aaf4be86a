/*
 * Stores one named pair of decimal figures, a quantity and a value, as a serializable IColumn.
 * Each property reads and writes its backing field directly with no checks, so a new instance has
 * a null name and both figures at zero.
 */
using System;
using System.Xml.Xsl;
using System.Xml.Schema;
using System.Xml.Serialization;
using System.Runtime.Remoting;

namespace BELMEVEL.Reports.Collection.AgeingAnalysis
{    
    [Serializable]
    public class Column : IColumn
    {
        #region Implementation

        private string mName;
        private decimal mQuantity;
        private decimal mValue;

        public string Name
        {
            get
            {
                return this.mName;
            }
            set
            {
                this.mName = value;
            }
        }

        public decimal Quantity
        {
            get
            {
                return this.mQuantity;
            }
            set
            {
                this.mQuantity = value;
            }
        }

        public decimal Value
        {
            get
            {
                return this.mValue;
            }
            set
            {
                this.mValue = value;
            }
        }

        #endregion

        #region Overrides

        /// <summary>
        /// Defers to object.ToString, which gives the full type name, so the name and the figures
        /// never appear in the text.
        /// </summary>
        public override string ToString()
        {
            return base.ToString();
        }

        #endregion
    }



}
