/*
 * Holds the name, report date and item rows of one captive-use annexure report.
 */
using System;

namespace BELMEVEL.Reports.Collection.ExciseMfg.Annexure22ForCaptiveUse{
    [Serializable]
    public class Data {

        public Data(){

        }
	
	
        /// <summary>
        /// ItemRows starts as null because the constructor creates no collection, so a caller must
        /// assign one before adding rows.
        /// </summary>
        private RowCollection mItemRows;		
	public System.DateTime mReportDate;
	public string mName;
	
	public string Name {
		get { return mName; }
		set { mName = value; }
	}
	
	public System.DateTime ReportDate {
		get { return mReportDate; }
		set { mReportDate = value; }
	}
	
	  public RowCollection ItemRows
	  {
			get	{return mItemRows;}
		set	{mItemRows=value;}
	  }

        public override string ToString(){
            System.Text.StringBuilder s = new System.Text.StringBuilder();

            return s.ToString();
        }
    }
}
