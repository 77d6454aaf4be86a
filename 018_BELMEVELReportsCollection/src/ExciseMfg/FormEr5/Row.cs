/*
 * Carries one line of the FormEr5 report as plain settable text fields plus a decimal quantity,
 * and can render itself alone as an XML document through ToString. None of the properties checks
 * or derives anything; each stores and returns the value exactly as given.
 */
using System;
using System.Text;
using System.Xml.Serialization;
using System.Data;

namespace BELMEVEL.Reports.Collection.ExciseMfg.FormEr5
{
    [Serializable]
    public class Row
    {
        
        /// <summary>
        /// Text fields start as empty strings rather than null, so the XML serializer writes an
        /// element for each of them even when never set.
        /// </summary>
        private string mSrNo=string.Empty;
        private string mSubHeadingPrincipalInput = string.Empty;
        private string mSubHeadingFinishedGoods = string.Empty;
        private string mDescriptionPrincipalUnits = string.Empty;
        private string mDescriptionFinishedGoods = string.Empty;
        private string mQuantityCodeCol4 = string.Empty;
        private string mQuantityCodeCol7 = string.Empty;
        /// <summary>
        /// Quantity starts at zero and is the only numeric value of the row.
        /// </summary>
        private decimal mQuantity=decimal.Zero;

        public string SrNo
        {
            get { return mSrNo; }
            set { mSrNo = value; }
        }

        public string SubHeadingPrincipalInput
        {
            get { return mSubHeadingPrincipalInput; }
            set { mSubHeadingPrincipalInput = value; }
        }

        public string SubHeadingFinishedGoods
        {
            get { return mSubHeadingFinishedGoods; }
            set { mSubHeadingFinishedGoods = value; }
        }

        public string DescriptionPrincipalUnits
        {
            get { return mDescriptionPrincipalUnits; }
            set { mDescriptionPrincipalUnits = value; }
        }

        public string QuantityCodeCol4
        {
            get { return mQuantityCodeCol4; }
            set { mQuantityCodeCol4 = value; }
        }

        public string DescriptionFinishedGoods
        {
            get { return mDescriptionFinishedGoods; }
            set { mDescriptionFinishedGoods = value; }
        }

        public string QuantityCodeCol7
        {
            get { return mQuantityCodeCol7; }
            set { mQuantityCodeCol7 = value; }
        }

        public decimal Quantity
        {
            get { return mQuantity; }
            set { mQuantity = value; }
        }

        /// <summary>
        /// Renders only this row as XML text.
        /// </summary>
        public override string ToString()
        {

            System.IO.MemoryStream stream = new System.IO.MemoryStream();

            // The serializer is built from the runtime type, so a derived class is written with
            // its own members.
            XmlSerializer serializer = new XmlSerializer(this.GetType());

            serializer.Serialize(stream, this);

            byte[] arr = stream.ToArray();

            return Utility.Data.Text(arr);

        }

    }
}
