/*
 * Stores PaymentRow items and prints them one per line, in enumeration order, giving an empty
 * string when the collection holds no items.
 */
using System;
using System.Text;


namespace BELMEVEL.Reports.Collection.ExciseMfg.DutyPayableReport
{
    [Serializable]
   public class PaymentRowCollection
        : MyCollection<PaymentRow>
    {
      public override string ToString()
      {
          StringBuilder s = new StringBuilder();
         
          foreach (PaymentRow item in this)
          {
              s.AppendLine(item.ToString());
          }

          return s.ToString();
      }
    }
}
