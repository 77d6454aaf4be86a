using System;
using System.Windows.Forms;
using Syncfusion.Windows.Forms.Grid;
using System.Data;

namespace GridExtensions
{
	[Serializable]
	internal class ExpiryDateCellModel : GridTextBoxCellModel
	{
		/// <summary>
		/// Deserialization constructor; the base receives a null grid model.
		/// </summary>
		protected ExpiryDateCellModel(
			System.Runtime.Serialization.SerializationInfo info,
			System.Runtime.Serialization.StreamingContext context
		):
			base(null)
		{
		}
		
		public ExpiryDateCellModel(GridModel grid):
			base(grid)
		{
		}

		/// <summary>
		/// Binds cells of this model type to the expiry-date renderer.
		/// </summary>
		public override GridCellRendererBase CreateRenderer(GridControlBase control)
		{
			return new ExpiryDateCellRenderer(control, this);
		}
	}

	[Serializable]
	internal class ExpiryDateCellRenderer : GridTextBoxCellRenderer
	{
		//constants
		const string _separator = @"(?:\W+)?";
		/// <summary>
		/// Year must be exactly four digits; two-digit years do not match.
		/// </summary>
		const string _year = @"(?<year>\d{4})";
		const string _month = @"(?<month>\d{1,2})";
		const string _monthname = @"(?<monthname>\D{1,3})(?:\D+)";
		/// <summary>
		/// Day accepts one to four digits; the pattern puts no bound on its value.
		/// </summary>
		const string _day = @"(?<day>\d{1,4})";
		private ExpiryDateCellRenderer.MyDate md;
		
		//To fill in the MonthName Column in the date table
		private static System.Data.DataTable dtMonthName;
		/// <summary>
		/// Static, so every renderer instance shares one table.
		/// </summary>
		private static System.Data.DataTable dt;
		string sInput;
		private DateTime mExpiryDate;
		private string mValue;
		private GridControlBase grdBase;

		struct MyDate
		{
			public int Day;
			public int Month;
			public int Year;
		};

		public ExpiryDateCellRenderer(
			GridControlBase grid,
			GridCellModelBase cellModel
		):
		base(grid, cellModel)
		{
		}
		
		private bool IsDateWithinPeriod (DateTime dt)
		{
			return false;
		}
		
		private bool IsNumeric(string str)
		{
			return false;
		}

		private bool IsOnlyDay(string str)
		{
			return false;
		}
		
		private bool Valid(string sUserDate)
		{
			return false;
		}
		
		private bool IsValid(string validationExpression)
		{
			return false;
		}

		protected override bool OnValidate()
		{
			return false;
		}

		static ExpiryDateCellRenderer()
		{
		}
	}
}
