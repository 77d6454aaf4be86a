/*
 * Stores Row items and prints each one on its own line, in enumeration order, giving an empty
 * string when the collection is empty.
 */
using System;
using System.Text;


namespace BELMEVEL.Reports.Collection.ExciseMfg.RG23CPart1
{
    [Serializable]
    public class RowCollection : MyCollection<Row>
    {

      public override string ToString()
      {
          StringBuilder s = new StringBuilder();
         
          foreach (Row item in this)
          {
              s.AppendLine(item.ToString());
          }

          return s.ToString();
      }
    }
}
