/*
 * Holds ledger-account rows of the concrete Row type and renders them as XML text: the collection
 * object is serialized whole, then every row is serialized alone and appended in list order.
 */
using System;
using System.Text;
using System.Xml.Serialization;
using System.Data;


namespace BELMEVEL.Reports.Collection.ExciseMfg.PersonalLedgerAccount
{
    [Serializable]
    public class RowCollection : MyCollection<Row> {

        #region "ToString"

        public override string ToString()
        {
            System.IO.MemoryStream stream = new System.IO.MemoryStream();

            // No extra types are needed here because the elements are the concrete Row class, so
            // the collection's own type is enough for the serializer.
            XmlSerializer serializer = new XmlSerializer(this.GetType());

            serializer.Serialize(stream, this);

            StringBuilder s = new StringBuilder();


            this.ForEach(

                            delegate(Row item)

                            {

                                System.IO.MemoryStream itemStream = new System.IO.MemoryStream();

                                XmlSerializer itemSerializer = new XmlSerializer(item.GetType());

                                itemSerializer.Serialize(itemStream, item);

                                byte[] itemarr = itemStream.ToArray();

                                s.Append(Utility.Data.Text(itemarr));

                            }

                        );



            byte[] arr = stream.ToArray();

            return Utility.Data.Text(arr) + s.ToString();

        }
        #endregion
    }

}
