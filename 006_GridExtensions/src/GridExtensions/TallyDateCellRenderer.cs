/*
 * Defines a text-box cell type for dates. The model creates a TallyDateCellRenderer as the view
 * for each grid control, and the renderer carries date patterns and parsing helpers. As written,
 * OnValidate, IsValid, Valid and IsDateWithinPeriod all return true, so the cell accepts any text.
 * IsNumeric and IsOnlyDay are the only helpers that actually test their input.
 */
using System;
using System.Data;
using System.Globalization;

using Syncfusion.Windows.Forms;
using Syncfusion.Windows.Forms.Grid;


// Importing namespaces from grid extension project
using GridExtensions;
using System.Runtime.Serialization;

namespace GridExtensions
{
	#region Classes
	[Serializable]
    internal class TallyDateCellModel : GridTextBoxCellModel {
        /// <summary>
        /// The serialization constructor passes null as the grid model to the base class.
        /// </summary>
        protected TallyDateCellModel(SerializationInfo info, StreamingContext context) : base(null) { }

		public TallyDateCellModel(GridModel grid) : base(grid)
		{
            
		}

		/// <summary>
		/// Overide this method if your customcell1 has a view.
		/// </summary>
		public override GridCellRendererBase CreateRenderer(GridControlBase control)
		{
            // Each grid control gets its own renderer bound to this shared model.
            return new TallyDateCellRenderer(control, this);
		}

	}


    [Serializable]
    internal class TallyDateCellRenderer : GridTextBoxCellRenderer {

        // 01/01/1999, 01/01/99,
        private const string _separator = @"(?:\W+)?";
        /// <summary>
        /// The year needs exactly four digits, while month and day below take one or two.
        /// </summary>
        private const string _year = @"(?<year>\d{4})";
        private const string _month = @"(?<month>\d{1,2})";
        /// <summary>
        /// Needs at least two non-digits in all: "January" captures "Jan", while "Jan" alone
        /// backtracks and captures "Ja".
        /// </summary>
        private const string _monthname = @"(?<monthname>\D{1,3})(?:\D+)";
        private const string _day = @"(?<day>\d{1,2})";
        /// <summary>
        /// Static, so one table is shared by every renderer instance.
        /// </summary>
        static DataTable dt;
        MyDate md;
        string sInput;
        GridControlBase grdBase;

        struct MyDate
        {
            public int Day;
            public int Month;
            public int Year;
        }

        public TallyDateCellRenderer(GridControlBase grid, GridCellModelBase cellModel) : base(grid, cellModel)
		{
		}

        bool IsDateWithinPeriod(DateTime dt)
        {
            return true;
        }

        bool IsNumeric(string str)
        {
            double value;

            try
            {
                // Parses with the current culture; null, empty or non-numeric text is caught and
                // gives false.
                value = double.Parse(str);
                return true;
            }
            catch
            {
                return false;
            }
        }

        bool IsOnlyDay(string str)
        {
            int day;

            try
            {
                // "31" gives true, "32" and "0" give false, and "5a" fails to parse and gives
                // false.
                day = int.Parse(str);

                if ((day >= 1) && (day <= 31))
                    return true;
                else
                    return false;
            }
            catch
            {
                return false;
            }
        }

        /// <summary>
        /// Returns true for any sUserDate and any md.
        /// </summary>
        bool Valid(string sUserDate)
        {
            string sDay, sMonth;

            // Pads to two digits: Day 7 gives "07" and Day 12 stays "12"; Month is padded the same
            // way.
            if (md.Day < 10)
                sDay = "0" + md.Day.ToString(CultureInfo.CurrentCulture);
            else
                sDay = md.Day.ToString(CultureInfo.CurrentCulture);

            if (md.Month < 10)
                sMonth = "0" + md.Month.ToString(CultureInfo.CurrentCulture);
            else
                sMonth = md.Month.ToString(CultureInfo.CurrentCulture);

            return true;
        }

        bool IsValid(string validationExpression)
        {
            return true;
        }

        /// <summary>
        /// Returns true without calling the base, so every edit passes validation.
        /// </summary>
        protected override bool OnValidate()
        {
            return true;
        }
    }

    #endregion 

}
