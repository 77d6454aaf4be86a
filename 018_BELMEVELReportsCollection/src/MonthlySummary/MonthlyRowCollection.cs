/*
 * Collects monthly-summary rows, renders them as XML text, and offers two building helpers: Add
 * creates a MonthlyRow from a caption and a figure and appends it, and LastTotal fetches the final
 * row. ToString serializes the collection as an object array told each row's runtime type, then
 * appends one XML document per row.
 */
using System;
using System.Text;
using System.Xml.Serialization;
using System.Data;

namespace BELMEVEL.Reports.Collection.MonthlySummary
{
    [Serializable]
    public class MonthlyRowCollection : MyCollection<IMonthlyRow>, IMonthlyRowCollection
    {
        
        #region "ToString"

        public override string ToString()
        {

            System.IO.MemoryStream stream = new System.IO.MemoryStream();

            // A null row would throw here, before anything is written.
            System.Type[] rowTypes = this.ConvertAll<System.Type>(delegate(IMonthlyRow r) { return r.GetType(); }).ToArray();

            XmlSerializer serializer = new XmlSerializer(typeof(object[]), rowTypes);

            serializer.Serialize(stream, this.ToArray());

            StringBuilder s = new StringBuilder();


            this.ForEach(

                            delegate(IMonthlyRow item)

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
    
        /// <summary>Adds a row (caption, column group, side, heading attribute, expandable, figure) and returns it.</summary>
        public MonthlyRow Add(string description = "", int positionGroup = 0, bool bShowInLeftColumn = true, string attribute = null,
                              bool expandable = false, decimal value = 0m)
        {
            MonthlyRow row = new MonthlyRow();
            row.Description = description;
            // The figure goes only to ColByGroup(0).Value; for example Add("Sales", value: 250m)
            // gives a row with Description "Sales" and 250 there.
            row.ColByGroup(0).Value = value;
            Add(row);
            return row;
        }

        /// <summary>The last row: the grand total row of a report.</summary>
        public MonthlyRow LastTotal()
        {
            // An empty collection yields null; a last row that is not a MonthlyRow makes the cast
            // throw.
            return Count == 0 ? null : (MonthlyRow)this[Count - 1];
        }
    }

}
