using System;
using System.Data;
using System.Xml.Serialization;

using System.Text;

namespace BELMEVEL.Reports.Collection.DayBook
{
    /// <summary>
    /// Day book voucher rows. ToString returns the collection XML with each row's own XML appended
    /// after it.
    /// </summary>
    [Serializable]
    public class VoucherRowCollection : MyCollection<IVoucherRow>, IVoucherRowCollection
    {
        public override string ToString()
        {

            System.IO.MemoryStream stream = new System.IO.MemoryStream();

            System.Type[] rowTypes = this.ConvertAll<System.Type>(delegate(IVoucherRow r) { return r.GetType(); }).ToArray();

            XmlSerializer serializer = new XmlSerializer(typeof(object[]), rowTypes);

            serializer.Serialize(stream, this.ToArray());

            StringBuilder s = new StringBuilder();


            this.ForEach(

                            delegate(IVoucherRow item)

                            {

                                System.IO.MemoryStream stream1 = new System.IO.MemoryStream();

                                // The element type is IVoucherRow, so the serializer is built from
                                // each item's concrete type.
                                XmlSerializer serializer1 = new XmlSerializer(item.GetType());

                                serializer1.Serialize(stream1, item);

                                byte[] itemarr = stream1.ToArray();

                                s.Append(Utility.Data.Text(itemarr));

                            }

                        );



            byte[] arr = stream.ToArray();

            // Collection first, then the rows in list order.
            return Utility.Data.Text(arr) + s.ToString();

        }
    }

}
