/*
 * Wraps a single row collection as a report's data and builds a diagnostic text from it. ToString
 * checks IsDirty first, returns a fixed marker when Rows is null, and otherwise returns the rows'
 * text followed by ",---", or "" when that text is empty.
 */
using System;

using BELMEVEL.Reports.Schema;


namespace BELMEVEL.Reports.Collection.ValueAddedTaxReturn
{
	[Serializable()]
	public class Data : IData
	{
		#region "Local variables"

		private IRowCollection mRows ;
		#endregion "Local variables"

		#region "Public Properties"
		public IRowCollection Rows
		{
			get { return mRows; }
			set { mRows = value; }
		}
		#endregion "Public Properties"

        public override string ToString()
        {
            if (this.IsDirty())
            {
                return "ValueAddedTaxReturn - DIRTY!!!";
            }

            string mMainMsg = "";
            // Only slot 0 is ever filled, so the loop below appends exactly one piece; if the rows
            // render as empty text, the method returns "".
            string[] msg = new string[3];
            if (this.mRows != null)
            {
                msg[0] = this.mRows.ToString();

                if (msg[0] != "" && msg[0] != null)
                {
                    string[] name = {
                                        ""
                                        ,"| ValueAddedTaxReturn.mRows |"
                                    };
                    for (int cnt = 0; cnt <= msg.Length - 1; cnt++)
                    {
                        if (!(msg[cnt] == null))
                        {
                            if (mMainMsg == "")
                            {
                                mMainMsg = mMainMsg + msg[cnt];
                            }
                            else
                            {
                                if (!(msg[cnt] == ""))
                                {
                                    mMainMsg = mMainMsg + ",";
                                }
                                mMainMsg = mMainMsg + msg[cnt];
                            }
                            // Example: rows rendering as "R1" give "R1", then ",---" plus name[0],
                            // which is "", so the result is "R1,---".
                            mMainMsg = mMainMsg + ",---" + name[cnt];
                        }
                    }
                }
            }
            else
            {
                return "ValueAddedTaxReturn - NULL!!!";
            }

            return mMainMsg;
        }
	}
}
