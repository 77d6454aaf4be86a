/*
 * Holds report rows as a collection and renders it as XML text in ToString. The whole collection
 * is serialized first as one object array, with each row's runtime type passed to the serializer.
 * Each row is then serialized again as its own document and appended in list order, so every row
 * appears twice in the result.
 */
using System;
using System.Text;
using System.Xml.Serialization;
using System.Data;



namespace BELMEVEL.Reports.Collection.CostBreakUpOfLedger
{
    [Serializable]
    public class RowCollection: MyCollection<IRow>, IRowCollection
    {
                
        #region "ToString"

        public override string ToString()
        {

            System.IO.MemoryStream stream = new System.IO.MemoryStream();

            // Every row's concrete type is listed so the object-array serializer can write it; a
            // null row would throw on GetType before anything is written.
            System.Type[] rowTypes = this.ConvertAll<System.Type>(delegate(IRow r) { return r.GetType(); }).ToArray();

            XmlSerializer serializer = new XmlSerializer(typeof(object[]), rowTypes);

            serializer.Serialize(stream, this.ToArray());

            StringBuilder s = new StringBuilder();


            this.ForEach(

                            delegate(IRow item)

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
