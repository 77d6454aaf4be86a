/*
 * Wraps the item-comparison rows behind IData and renders them as XML text: the object itself is
 * serialized first, and when rows are present each one is serialized again as its own document and
 * appended in collection order.
 */
using System;
using System.Data;
using System.Xml.Serialization;
using System.Text;


namespace BELMEVEL.Reports.Collection.ItemComparison
{
    [Serializable]
    public class Data : IData 
    {
        #region "Members"
        /// <summary>
        /// Null until assigned; the setter stores the given collection reference itself.
        /// </summary>
        private RowCollection mRows = null;
        #endregion

        #region IData Members

        public RowCollection Rows
        {
            get { return this.mRows; }
            set { this.mRows = value; }
        }

        #endregion

        #region "ToString"

        public override string ToString()
        {

            System.IO.MemoryStream stream = new System.IO.MemoryStream();

            XmlSerializer serializer = new XmlSerializer(this.GetType());

            // This covers Rows as well when it is set, so the rows appear both inside this XML and
            // in the documents appended after it.
            serializer.Serialize(stream, this);

            StringBuilder s = new StringBuilder();

            // A null Rows gives the object's XML alone.
            if (this.mRows != null)
            {
                this.mRows.ForEach(

                                delegate(IRow item)

                                {
                                    System.IO.MemoryStream itemStream = new System.IO.MemoryStream();

                                    // The serializer is built from each row's runtime type because
                                    // the items are typed as IRow.
                                    XmlSerializer itemSerializer = new XmlSerializer(item.GetType());

                                    itemSerializer.Serialize(itemStream, item);

                                    byte[] itemarr = itemStream.ToArray();

                                    s.Append(Utility.Data.Text(itemarr));

                                }

                            );
            }

            byte[] arr = stream.ToArray();

            // Object XML first, then the row documents back to back, each with its own
            // declaration.
            return Utility.Data.Text(arr) + s.ToString();

        }
        #endregion

    }
}
