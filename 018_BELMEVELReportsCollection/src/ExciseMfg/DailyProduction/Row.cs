/*
 * Defines a daily production row and a collection of such rows. A row holds an item number,
 * symbol, description, quantity and manufacture date, and the collection's ToString puts each
 * row's text on its own line.
 */
using System;
using System.ComponentModel;

namespace BELMEVEL.Reports.Collection.ExciseMfg.DailyProduction{
	 /// <summary>
	 /// Holds rows through the IRow interface, so any IRow implementation can be added, not only
	 /// Row.
	 /// </summary>
	 [Serializable]
	 public class RowCollection:MyCollection<IRow>,IRowCollection
    {
		
		
		public override string ToString() {
            System.Text.StringBuilder s = new System.Text.StringBuilder();
            this.ForEach(delegate(IRow item){
					s.AppendLine(item.ToString());
            });
            return s.ToString();
        }
	}


    [Serializable]
    public class Row:IRow{

        /// <summary>
        /// Sets nothing, so a new row starts with null strings, zero numbers and MfgDate at
        /// DateTime.MinValue.
        /// </summary>
        public Row(){

        }

        private int mItemNo;
        public int ItemNo{
            get { return this.mItemNo; }
            set { this.mItemNo = value; }
        }        
        private string mSymbol;
        public string Symbol
        {
            get { return this.mSymbol; }
            set { this.mSymbol = value; }
        }

		  private string mDescription;
		  public string Description {
				get { return this.mDescription; }
				set { this.mDescription = value; }
		  }
		  
        private decimal mQuantity;
        public decimal Quantity
        {
            get { return this.mQuantity; }
            set { this.mQuantity = value; }
        }
        private DateTime mMfgDate;
        public DateTime MfgDate
        {
            get { return this.mMfgDate; }
            set { this.mMfgDate = value; }
        }
        public override string ToString(){
            System.Text.StringBuilder s = new System.Text.StringBuilder();

            return s.ToString();
        }
    }
}
