/*
 * A serializable typed collection of monthly rows for the item monthly summary. Its text form is
 * each row's ToString, appended in collection order with no separator, so the result is only as
 * readable as each row's own text.
 */
#region Namespaces
using System;
using System.Collections.ObjectModel;
using System.Text;
#endregion
namespace BELMEVEL.Reports.Collection.ItemMonthlySummary
{
    /// <summary>
    /// This class Implements IMonthlyRowCollection
    /// </summary>
    [Serializable()]
	public class MonthlyRowCollection : MyCollection<IMonthlyRow>, IMonthlyRowCollection
    {
    
        #region Methods
        /// <exclude/>
        public override string ToString()
        {
            StringBuilder s = new StringBuilder();

			// Rows are visited in collection order; with no rows the result is an empty string.
			foreach (IMonthlyRow item in this)
                s.Append(item.ToString());

            return s.ToString();
        }


        #endregion
        #region Constructors

        #endregion

        #region Events
        #endregion

        #region Variables
        #endregion

        #region Properties
        #endregion

    }

}
