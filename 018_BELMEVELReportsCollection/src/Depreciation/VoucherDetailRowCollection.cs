/*
 * Keeps depreciation voucher detail rows and turns them into XML text, first as one object array
 * and then as one document per row, appended in list order.
 */
using System;
using System.Text;
using System.Xml.Serialization;
using System.Data;



namespace BELMEVEL.Reports.Collection.Depreciation
{
    [Serializable]
    public class VoucherDetailRowCollection : MyCollection<IVoucherDetailRow>, IVoucherDetailRowCollection
    {   
       public override string ToString()
        {

            System.IO.MemoryStream stream = new System.IO.MemoryStream();

            // The runtime type of each row is collected so the array serializer knows every
            // concrete class; a null entry would throw on GetType.
            System.Type[] rowTypes = this.ConvertAll<System.Type>(delegate(IVoucherDetailRow r) { return r.GetType(); }).ToArray();

            XmlSerializer serializer = new XmlSerializer(typeof(object[]), rowTypes);

            serializer.Serialize(stream, this.ToArray());

            StringBuilder s = new StringBuilder();


            this.ForEach(

                            delegate(IVoucherDetailRow item)

                            {

                                System.IO.MemoryStream itemStream = new System.IO.MemoryStream();

                                XmlSerializer itemSerializer = new XmlSerializer(item.GetType());

                                itemSerializer.Serialize(itemStream, item);

                                byte[] itemarr = itemStream.ToArray();

                                // Each row document keeps its own XML declaration, so the joined
                                // text is several documents rather than one.
                                s.Append(Utility.Data.Text(itemarr));

                            }

                        );



            byte[] arr = stream.ToArray();

            return Utility.Data.Text(arr) + s.ToString();

        }
    }

}
