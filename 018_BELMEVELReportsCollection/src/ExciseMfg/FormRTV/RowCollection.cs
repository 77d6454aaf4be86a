/*
 * Holds the RTV form's item rows. ToString writes each row's text on its own line, in list order.
 */
using System;

namespace BELMEVEL.Reports.Collection.ExciseMfg.FormRTV{
    [Serializable]
    public class RowCollection:MyCollection<Row>{
		
		
		public override string ToString() {
            System.Text.StringBuilder s = new System.Text.StringBuilder();
            this.ForEach(delegate(Row item){
					s.AppendLine(item.ToString());
            });
            return s.ToString();
        }
    }
}
