/*
 * Holds duty-payable Row items in a serializable typed collection. Its text form is every row's
 * own ToString output joined together.
 */
using System;
using System.Text;

namespace BELMEVEL.Reports.Collection.ExciseMfg.DutyPayableToCetralExcise {
    #region Class RowCollection

    [Serializable]
    public class RowCollection : MyCollection<Row> {

        #region Methods
        public override string ToString() {
            System.Text.StringBuilder s = new System.Text.StringBuilder();
            // Rows are appended with no separator, so the texts of neighbouring rows run together.
            ForEach(delegate(Row item) { s.Append(item.ToString()); });
            return s.ToString();
        }
        #endregion Methods
    }

    #endregion Class RowCollection
}
