/*
 * Renders the day-book voucher rows as XML text: the collection goes through an object-array
 * serializer that is told each row's runtime type, then every row is serialized alone, so the
 * output is several XML documents joined together.
 */
using System;
using System.Data;
using System.Xml.Serialization;

using System.Text;

namespace BELMEVEL.Reports.Collection.DayBook
{
    [Serializable]
    public class VoucherRowCollection : MyCollection<IVoucherRow>, IVoucherRowCollection
    {
        public override string ToString()
        {

            System.IO.MemoryStream stream = new System.IO.MemoryStream();

            System.Type[] rowTypes = this.ConvertAll<System.Type>(delegate(IVoucherRow r) { return r.GetType(); }).ToArray();

            // Without these extra types the serializer could not write rows whose element type is
            // only IVoucherRow; an empty collection gives an empty type list and an array with no
            // elements.
            XmlSerializer serializer = new XmlSerializer(typeof(object[]), rowTypes);

            serializer.Serialize(stream, this.ToArray());

            StringBuilder s = new StringBuilder();


            this.ForEach(

                            delegate(IVoucherRow item)

                            {

                                System.IO.MemoryStream itemStream = new System.IO.MemoryStream();

                                XmlSerializer itemSerializer = new XmlSerializer(item.GetType());

                                itemSerializer.Serialize(itemStream, item);

                                byte[] itemarr = itemStream.ToArray();

                                s.Append(Utility.Data.Text(itemarr));

                            }

                        );



            byte[] arr = stream.ToArray();

            // Collection first, then the rows in list order.
            return Utility.Data.Text(arr) + s.ToString();

        }
    }

}
