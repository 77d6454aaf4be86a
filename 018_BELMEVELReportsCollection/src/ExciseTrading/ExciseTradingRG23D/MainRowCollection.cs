/*
 * Keeps the main rows of the ExciseTradingRG23D report and renders them as XML text: the
 * collection of MainRow items is serialized as one document, then each row is serialized again on
 * its own and appended.
 */
using System;
using System.Text;
using System.Xml.Serialization;
using System.Data;


namespace BELMEVEL.Reports.Collection.ExciseTrading.ExciseTradingRG23D
{
    [Serializable]
    public class MainRowCollection : MyCollection<MainRow>
    {

        #region "ToString"

        public override string ToString()
        {
            System.IO.MemoryStream stream = new System.IO.MemoryStream();

            XmlSerializer serializer = new XmlSerializer(this.GetType());

            serializer.Serialize(stream, this);

            StringBuilder s = new StringBuilder();

            this.ForEach(
                            delegate(MainRow item)
                            {
                                System.IO.MemoryStream rowStream = new System.IO.MemoryStream();

                                // Using the runtime type means a subclass of MainRow is written
                                // with its own members.
                                XmlSerializer rowSerializer = new XmlSerializer(item.GetType());

                                rowSerializer.Serialize(rowStream, item);

                                s.Append(Utility.Data.Text(rowStream.ToArray()));
                            }
                        );

            byte[] arr = stream.ToArray();

            // The collection part comes before the row parts.
            return Utility.Data.Text(arr) + s.ToString();
        }
        #endregion
    }

}
