using System;
using System.Text;

namespace BELMEVEL.Reports.Collection.MaterialConsumptionSummary {
    /// <summary>
    /// Report payload with public fields rather than properties, so binary serialization includes
    /// them by field name; renaming one breaks previously serialized data.
    /// </summary>
    [Serializable]
    public class Data {
        #region Public Variables

        public RowCollection Rows;
        public ColGroupCollection Totals;
        public string JobProjectName;

        #endregion Public Variables

        public Data() {
        }

        /// <summary>
        /// Delegates formatting to the shared visualizer instead of hand-listing fields, so new
        /// fields appear without editing this method.
        /// </summary>
        public override string ToString() {
            return DebugVisualizer.ToString(this);
        }
    }

    /// <summary>
    /// A row can hold child rows and columns, forming a tree; nothing here guards against a row
    /// containing itself, so recursive printing of such a cycle would not terminate.
    /// </summary>
    [Serializable]
    public class Row {
        #region Public Variables

        public RowCollection Rows;
        public ColGroupCollection Cols;
        public ColGroup Col;
        public string Particulars;
        /// <summary>Whether the row heads a group of child rows (the screen's walk stops at the first row that does not).</summary>
        public bool Expandable;
        /// <summary>The row's named values as the screen reads them: "Name" (the caption) and "Sign" ("S" for a row shown without indent).</summary>
        public System.Collections.Hashtable Attributes = new System.Collections.Hashtable();

        #endregion Public Variables

        #region Properties

        public string ID
        {
            get { return mID; }
            set { mID = value; }
        }

        public string ColumnID
        {
            get { return mColumnID; }
            set { mColumnID = value; }
        }

        public decimal OpeningValue
        {
            get { return mOpeningValue; }
            set { mOpeningValue = value;  }
        }

        public decimal InwardValue
        {
            get { return mInwardValue; }
            set { mInwardValue = value;  }
        }
 
        public decimal Consumption
        {
            get { return mConsumption; }
            set { mConsumption = value; }
        }

        public decimal OtherTransfers
        {
            get { return mOtherTransfers; }
            set { mOtherTransfers = value; }
        }

        public decimal ClosingValue
        {
            get { return mClosingValue; }
            set { mClosingValue = value; }
        }
        #endregion Properties

        /// <summary>
        /// Backing fields sit after the properties; serialization uses these private names, not the
        /// property names.
        /// </summary>
        private string mID;
        private string mColumnID;
        private decimal mOpeningValue;
        private decimal mInwardValue;
        private decimal mConsumption;
        private decimal mOtherTransfers;
        private decimal mClosingValue;


        public Row() {
        }

        /// <summary>The number of child rows.</summary>
        public int Count { get { return Rows == null ? 0 : Rows.Count; } }

        public override string ToString() {
            return DebugVisualizer.ToString(this);
        }
    }

    /// <summary>
    /// Child rows are appended back to back with no separator.
    /// </summary>
    [Serializable]
    public class RowCollection : MyCollection<Row> {
        /// <summary>The rows at every level: these and all their children.</summary>
        public int TotalCount
        {
            get
            {
                int n = Count;
                foreach (Row row in this)
                    if (row != null && row.Rows != null) n += row.Rows.TotalCount;
                return n;
            }
        }

        public override string ToString() {
            StringBuilder s = new StringBuilder();
            s.Append("RowCollection { ");
            ForEach(delegate(Row item) { s.Append(item.ToString()); });
            s.Append(" }");
            return s.ToString();
        }
    }
    
    /// <summary>
    /// Per-column figures for a row; OpeningValue, InwardValue, Consumption, OtherTransfers and
    /// ClosingValue are independent fields and no relation between them is enforced here.
    /// </summary>
    [Serializable]
    public class ColGroup {
        public string ColumnID;
        public string ID;

        public decimal OpeningValue;
        public decimal InwardValue;
        public decimal Consumption;
        public decimal OtherTransfers;
        public decimal ClosingValue;
        /// <summary>The amount of this column (the screen writes it into the column's cell).</summary>
        public decimal Amount;
        /// <summary>The per-column figures under this group, one per merged column (guess: the screen walks them by index).</summary>
        public ColGroupCollection Cols = new ColGroupCollection();

        public ColGroup() {
        }

        public int Count { get { return Cols.Count; } }
        public ColGroup this[int index] { get { return Cols[index]; } }

        public override string ToString() {
            return DebugVisualizer.ToString(this);
        }
    }

    [Serializable]
    public class ColGroupCollection : MyCollection<ColGroup> {
        public override string ToString() {
            StringBuilder s = new StringBuilder();
            s.Append("ColGroupCollection { ");
            ForEach(delegate(ColGroup item) { s.Append(item.ToString()); });
            s.Append(" }");
            return s.ToString();
        }
    }
}
