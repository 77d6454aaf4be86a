/*
 * Carries a report's data: working-capital rows, a left and right column, net-flow column groups,
 * gross and nett figures, a row tree, column groups and heading columns, all behind plain get/set
 * properties that share no logic. GetColumnIDs reads the column groups in order. ToString builds a
 * diagnostic text from only four of the fields, checks IsDirty first, and returns a fixed marker
 * when the net-flow groups are null.
 */
using System;

using BELMEVEL.Reports.Schema;


namespace BELMEVEL.Reports.Collection.BalanceSheet
{
	[Serializable()]
	public class Data : IData
	{
		#region "Local variables"

		private WorkingCapitalRowCollection mWorkingCapitalRows ;
		private Column mLeft ;
		private Column mRight ;
		private ColGroupCollection mNettFlow ;
		/// <summary>
		/// Gross and Nett are stored values only; nothing here computes them or ties them to the
		/// rows or columns.
		/// </summary>
		private decimal mGross;
        private decimal mNett;
		#endregion "Local variables"

		#region "Public Properties"
 		public WorkingCapitalRowCollection WorkingCapitalRows
		{
			get { return mWorkingCapitalRows; }
			set { mWorkingCapitalRows = value; }
		}
		public Column Right
		{
			get { return mRight; }
			set { mRight = value; }
		}
		public Column Left
		{
			get { return mLeft; }
			set { mLeft = value; }
		}
		public ColGroupCollection NettFlow
		{
			get { return mNettFlow; }
			set { mNettFlow = value; }
		}
		public decimal Nett
		{
			get { return mNett; }
			set { mNett = value; }
		}
		public decimal Gross
		{
			get { return mGross; }
			set { mGross = value; }
		}
		#endregion "Public Properties"

        /// <summary>
        /// Rows and ColGroups start as empty collections, so callers can add to them at once; the
        /// setters accept null, and after that GetColumnIDs throws NullReferenceException.
        /// </summary>
        private RowCollection mRows = new RowCollection();
        private ColGroupCollection mColGroups = new ColGroupCollection();
        /// <summary>The report's rows (a tree) and its column groups (one per period or company).</summary>
        public RowCollection Rows { get { return mRows; } set { mRows = value; } }
        public ColGroupCollection ColGroups { get { return mColGroups; } set { mColGroups = value; } }
        /// <summary>
        /// Columns also starts as an empty list, separate from ColGroups; nothing here keeps the
        /// two in step.
        /// </summary>
        private System.Collections.Generic.List<ColGroup> mColumns = new System.Collections.Generic.List<ColGroup>();
        /// <summary>The column groups of the heading, each with its child columns (Columns(0)(1).Caption);
        /// a guess from the job work analysis screen, which reads it.</summary>
        public System.Collections.Generic.List<ColGroup> Columns { get { return mColumns; } set { mColumns = value; } }
        /// <summary>Whether the rows are sorted by caption when merged.</summary>
        public bool AutoSort { get; set; }
        /// <summary>The IDs of the column groups, in order.</summary>
        public string[] GetColumnIDs()
        {
            // The array is sized from Count up front, so an empty collection gives a zero-length
            // array, never null.
            string[] ids = new string[mColGroups.Count];
            // Each element is cast to ColGroup, so an element of any other type raises
            // InvalidCastException; IDs come out in collection order, e.g. groups with IDs "A"
            // then "B" give {"A","B"}.
            for (int i = 0; i < ids.Length; i++) ids[i] = ((ColGroup)mColGroups[i]).ID;
            return ids;
        }

        public override string ToString()
        {
            // The IsDirty check comes first, so a dirty object yields only the fixed marker and
            // none of the fields are read.
            if (this.IsDirty())
            {
                return "BalanceSheet - DIRTY!!!";
            }

            string mMainMsg = "";
            // Slots 0 to 3 take the working-capital rows, Left, Right and NettFlow, and slot 4 is
            // never filled; a slot stays null when its field is null, so the loops below skip it.
            string[] msg = new string[5];
            if (this.mWorkingCapitalRows != null)
            {
                msg[0] = this.mWorkingCapitalRows.ToString();

                // A section whose text is empty adds nothing, not even its label.
                if (msg[0] != "" && msg[0] != null)
                {
                    string[] name = {
                                        ""
                                        ,"| BalanceSheet.mWorkingCapitalRows |"
                                    };
                    // The loop walks every slot filled so far, not just this section's; a comma
                    // goes before a non-empty piece only once mMainMsg already holds text, and
                    // every non-null slot is followed by ",---" and the name entry at its index.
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
                            // Each section's name array has an entry for every msg slot that can
                            // be set by the time that section runs, so name[cnt] stays in range.
                            mMainMsg = mMainMsg + ",---" + name[cnt];
                        }
                    }
                }
            }

            if (this.mLeft != null)
            {
                msg[1] = this.mLeft.ToString();

                if (msg[1] != "" && msg[1] != null)
                {
                    string[] name = {
                                        ""
                                        ,"| BalanceSheet.mLeft |"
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
                            mMainMsg = mMainMsg + ",---" + name[cnt];
                        }
                    }
                }
            }

            if (this.mRight != null)
            {
                msg[2] = this.mRight.ToString();

                if (msg[2] != "" && msg[2] != null)
                {
                    string[] name = {
                                        ""
                                        ,"| BalanceSheet.mRight |"
                                        ,""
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
                            mMainMsg = mMainMsg + ",---" + name[cnt];
                        }
                    }
                }
            }

            // NettFlow is the only section whose null case returns early, and that return drops
            // whatever the earlier sections built.
            if (this.mNettFlow != null)
            {
                msg[3] = this.mNettFlow.ToString();

                if (msg[3] != "" && msg[3] != null)
                {
                    string[] name = {
                                        ""
                                        ,"| BalanceSheet.mNettFlow |"
                                        ,""
                                        ,""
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
                            mMainMsg = mMainMsg + ",---" + name[cnt];
                        }
                    }
                }
            }
            else
            {
                // For example, with Left set and NettFlow null, the result is this marker and not
                // the Left text.
                return "BalanceSheet - NULL!!!";
            }

            // Example: with only NettFlow set, rendering as "N", slot 3 is the only non-null slot,
            // mMainMsg is empty so it becomes "N", then ",---" plus name[3], which is "", giving
            // "N,---".
            return mMainMsg;
        }
	}
}
