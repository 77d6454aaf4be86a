/*
 * Models a two-sided analysis in which Data pairs an Income Column and an Expense Column with net
 * figures. Each Column holds Rows and totals, and each Row can nest child Rows and per-column
 * ColGroup amounts. Every member is a public field or auto-property that stays null or zero until
 * the report code assigns it, and no collection is created automatically.
 */
namespace BELMEVEL.Reports.Collection.JobWorkAnalysis
{
	using System;
	using System.Text;
	using BELMEVEL.Reports;
	
	[Serializable]
	public class Data
	{
		
		public Column Income;
		
		public Column Expense;
		
		public ColGroupCollection NettFlow;
		
		public decimal Gross;
		
		public decimal Nett;
		
		public override string ToString()
		{
			return "";
		}
		
	}
	
	[Serializable]
	public class Column
	{
		
		private string columnName;
		
		public RowCollection Rows;
		
		public ColGroupCollection Totals;
		
		public decimal Total;
		
		public Column(string name)
		{
			// The name is kept only in this private field, and nothing here exposes it.
			columnName = name;
		}
		
		public override string ToString()
		{
			return "";
		}
		
	}
	
	[Serializable]
	public class Row : IComparable
	{
		
		public string ID
		{
			get; set;
		}
		
		public int PositionIndex;
		
		public string Name;
		
		public decimal Amount
		{
			get; set;
		}
		
		public decimal Percentage
		{
			get; set;
		}
		
		public RowCollection Rows;
		
		public ColGroupCollection Cols;
		
		public ColGroup Col;
		
		public Row()
		{
			
		}
		
		public override string ToString()
		{
			return "";
		}
		
		public int CompareTo(object obj)
		{
			// Rows sort by PositionIndex; an argument other than a Row throws
			// InvalidCastException, and a null argument throws NullReferenceException when its
			// PositionIndex is read.
			Row r = (Row)obj;
			return PositionIndex.CompareTo(r.PositionIndex);
		}
		
	}
	
	[Serializable]
	public class RowCollection : MyCollection<Row>
	{
		
		public override string ToString()
		{
			System.Text.StringBuilder s = new System.Text.StringBuilder();
			this.Iterate(item => {
				s.Append(item.ToString());s.Append("\n");
			});
			return s.ToString();
		}
		
	}
	
	[Serializable]
	public class ColGroup
	{
		
		public string ColumnID;
		
		public string ID;
		
		public decimal Amount;
		
		public decimal Percentage;
		
		public override string ToString()
		{
			return "";
		}
		
	}
	
	[Serializable]
	public class ColGroupCollection : MyCollection<ColGroup>
	{
		
		public override string ToString()
		{
			System.Text.StringBuilder s = new System.Text.StringBuilder();
			this.Iterate(item => {
				s.Append(item.ToString());s.Append("\n");
			});
			return s.ToString();
		}
		
	}
	
	
}
