/*
 * A typed DataSet for pending payables: one table type with five columns (voucher date, reference
 * number, ledger name, pending amount and due date), its row type, a row-change event-args type
 * and a handler delegate. As written, none of these types hold or return data. Constructors assign
 * nothing, setters and event accessors drop what they receive, and most getters return null, zero,
 * false or DataRowAction.Nothing. The private fields therefore keep their default values, and
 * callers get no table, row, column or schema back from any member.
 */
using System;
using System.Xml;
using System.Data;
using System.Data.SqlClient;
using System.Runtime.Serialization;

namespace BELMEVEL.Reports.Collection 
{
	#region Typed DataSet 'TDSPayableDataSet'

	/// <summary>
	///Represents a strongly typed in-memory cache of data.
	///</summary>
	[global::System.Serializable()]
	[global::System.ComponentModel.DesignerCategoryAttribute("code")]
	[global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")]
	[global::System.ComponentModel.ToolboxItem(true)]
	[global::System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema")]
	[global::System.Xml.Serialization.XmlRootAttribute("TDSPayableDataSet")]
	[global::System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")]
	public class TDSPayableDataSet : DataSet {
		
		/// <summary>
		/// Backing field for the payable table; no constructor or InitVars assigns it, so it stays
		/// null.
		/// </summary>
		private TDSPayableDataTable tableTDSPayable;

		/// <summary>
		/// Read by the SchemaSerializationMode getter but never written, so it keeps the enum's
		/// default value.
		/// </summary>
		private global::System.Data.SchemaSerializationMode _schemaSerializationMode;

		/// <summary>
		/// Builds no table and registers no schema-change handler, so a new instance holds only
		/// what the base DataSet constructor sets up.
		/// </summary>
		[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
		public TDSPayableDataSet() {
		}
		
		/// <summary>
		/// Serialization constructor: it reads nothing from info or context, so a deserialized
		/// instance comes back without the payable table.
		/// </summary>
		[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
		protected TDSPayableDataSet(SerializationInfo info, StreamingContext context) {
		}
				
		/// <summary>
		/// Typed accessor for the payable table; it returns null instead of tableTDSPayable.
		/// </summary>
		[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
		[global::System.ComponentModel.Browsable(false)]
		[global::System.ComponentModel.DesignerSerializationVisibility(global::System.ComponentModel.DesignerSerializationVisibility.Content)]
		public TDSPayableDataTable _TDSPayable {
			get {
				return null;
			}
		}

		[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
		[global::System.ComponentModel.BrowsableAttribute(true)]
		[global::System.ComponentModel.DesignerSerializationVisibility(global::System.ComponentModel.DesignerSerializationVisibility.Visible)]
		public override SchemaSerializationMode SchemaSerializationMode {
			get {
				return this._schemaSerializationMode;
			}
			// The assigned value is discarded, so reading the property afterwards still gives the
			// unassigned field.
			set {
			}
		}
        
        /// <summary>
        /// Declared with new, so it hides the base Tables only for code typed as TDSPayableDataSet,
        /// which gets null. Through a plain DataSet reference the base collection is still used.
        /// </summary>
        [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
		[global::System.ComponentModel.DesignerSerializationVisibility(global::System.ComponentModel.DesignerSerializationVisibility.Hidden)]
		public new DataTableCollection Tables {
			get {
				return null;
			}
		}
		
		/// <summary>
		/// Hides the base Relations in the same way: null through this type, the base collection
		/// through a DataSet reference.
		/// </summary>
		[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
		[global::System.ComponentModel.DesignerSerializationVisibility(global::System.ComponentModel.DesignerSerializationVisibility.Hidden)]
		public new DataRelationCollection Relations {
			get {
				return null;
			}
		}
        
        [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
        protected override void InitializeDerivedDataSet() {
        }
        
		/// <summary>
		/// An override, so even a caller holding a plain DataSet reference gets null rather than a
		/// copy.
		/// </summary>
		[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
		public override DataSet Clone() {
			return null;
		}

		/// <summary>
		/// Returning false tells designer serialization not to persist the Tables collection.
		/// </summary>
		[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
		protected override bool ShouldSerializeTables() {
			return false;
		}
		
		[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
		protected override bool ShouldSerializeRelations() {
			return false;
		}
		
		/// <summary>
		/// Takes nothing from the reader, so reading XML through the IXmlSerializable path loads no
		/// tables or rows.
		/// </summary>
		[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
		protected override void ReadXmlSerializable(XmlReader reader) {
		}
        
		/// <summary>
		/// Supplies no schema for XML serialization; the result is null.
		/// </summary>
		[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
		protected override global::System.Xml.Schema.XmlSchema GetSchemaSerializable() {
			return null;
		}

		[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
		internal void InitVars() {
		}

		[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
		internal void InitVars(bool initTable) {
		}
		
		[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
		private void InitClass() {
		}

		/// <summary>
		/// Always false, so the designer never persists the _TDSPayable property.
		/// </summary>
		[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
		private bool ShouldSerialize_TDSPayable() {
			return false;
		}

		[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
		private void SchemaChanged(object sender, global::System.ComponentModel.CollectionChangeEventArgs e) {
		}
		
		/// <summary>
		/// The XmlSchemaProvider attribute on the class names this method, so XmlSerializer calls
		/// it for the type's schema. It adds nothing to xs and returns null.
		/// </summary>
		[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
		public static global::System.Xml.Schema.XmlSchemaComplexType GetTypedDataSetSchema(global::System.Xml.Schema.XmlSchemaSet xs) {
			return null;
		}
		
		/// <summary>
		///Represents the strongly named DataTable class.
		///</summary>
		[global::System.Serializable()]
		[global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")]
		[global::System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")]
		public class TDSPayableDataTable : DataTable, global::System.Collections.IEnumerable {
			
			/// <summary>
			/// The five column fields are never assigned, and the matching Column properties below
			/// return null rather than reading them.
			/// </summary>
			private DataColumn columnVoucherDate;

			private DataColumn columnRefNo;

			private DataColumn columnLedgerName;

			private DataColumn columnPendingAmount;

			private DataColumn columnDueOn;

			/// <summary>
			/// None of the three constructors add columns or copy from the table argument, so every
			/// instance starts with no columns defined.
			/// </summary>
			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			public TDSPayableDataTable() {
			}
			
			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			internal TDSPayableDataTable(global::System.Data.DataTable table) {
			}
					
			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			protected TDSPayableDataTable(global::System.Runtime.Serialization.SerializationInfo info, global::System.Runtime.Serialization.StreamingContext context) {
			}

			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			public DataColumn VoucherDateColumn {
				get {
					return null;
				}
			}
			
			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			public DataColumn RefNoColumn {
				get {
					return null;
				}
			}
			
			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			public DataColumn LedgerNameColumn {
				get {
					return null;
				}
			}
			
			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			public DataColumn PendingAmountColumn {
				get {
					return null;
				}
			}
			
			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			public DataColumn DueOnColumn {
				get {
					return null;
				}
			}

			/// <summary>
			/// Ignores the Rows collection and returns 0, even if rows were added through the base
			/// DataTable members.
			/// </summary>
			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			[global::System.ComponentModel.Browsable(false)]
			public int Count {
				get {
					return 0;
				}
			}
			
			/// <summary>
			/// Returns null for any index; there is no range check and no exception for an
			/// out-of-range value.
			/// </summary>
			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			public TDSPayableRow this[int index] {
				get {
					return null;
				}
			}

			/// <summary>
			/// The add and remove bodies on all four events are empty, so subscribed handlers are
			/// not stored and none of them are ever called.
			/// </summary>
			public event TDSPayableRowChangeEventHandler TDSPayableRowChanging {
				add {
				}
				remove {
				}
			}
			
			public event TDSPayableRowChangeEventHandler TDSPayableRowChanged {
				add {
				}
				remove {
				}
			}
			
			public event TDSPayableRowChangeEventHandler TDSPayableRowDeleting {
				add {
				}
				remove {
				}
			}
			
			public event TDSPayableRowChangeEventHandler TDSPayableRowDeleted {
				add {
				}
				remove {
				}
			}
			
			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			public void AddTDSPayableRow(TDSPayableRow row) {
			}
			
			/// <summary>
			/// Voucher and due dates are taken as strings, not dates. No row is built or added, and
			/// the result is null.
			/// </summary>
			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			public TDSPayableRow AddTDSPayableRow(string VoucherDate, string RefNo, string LedgerName, decimal PendingAmount, string DueOn) {
				return null;
			}
			
			/// <summary>
			/// Returns null instead of an enumerator over the table's rows.
			/// </summary>
			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			public virtual global::System.Collections.IEnumerator GetEnumerator() {
				return null;
			}
			
			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			public override DataTable Clone() {
				return null;
			}

			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			protected override DataTable CreateInstance() {
				return null;
			}

			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			internal void InitVars() {
			}

			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			private void InitClass() {
			}
			
			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			public TDSPayableRow NewTDSPayableRow() {
				return null;
			}
			
			/// <summary>
			/// Returns null where DataTable expects a new row instance built from the builder.
			/// </summary>
			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			protected override DataRow NewRowFromBuilder(DataRowBuilder builder) {
				return null;
			}
			
			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			protected override global::System.Type GetRowType() {
				return null;
			}
			
			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			protected override void OnRowChanged(DataRowChangeEventArgs e) {
			}
			
			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			protected override void OnRowChanging(DataRowChangeEventArgs e) {
			}
			
			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			protected override void OnRowDeleted(DataRowChangeEventArgs e) {
			}
			
			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			protected override void OnRowDeleting(DataRowChangeEventArgs e) {
			}
			
			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			public void RemoveTDSPayableRow(TDSPayableRow row) {
			}
			
			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			public static global::System.Xml.Schema.XmlSchemaComplexType GetTypedTableSchema(global::System.Xml.Schema.XmlSchemaSet xs) {
				return null;
			}
		}
		
		/// <summary>
		///Represents strongly named DataRow class.
		///</summary>
		[global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")]
		public class TDSPayableRow : DataRow {
			
			private TDSPayableDataTable tableTDSPayable;

			/// <summary>
			/// Passes null to the base DataRow constructor in place of the builder it received, and
			/// never assigns tableTDSPayable.
			/// </summary>
			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			internal TDSPayableRow(DataRowBuilder rb) : 
					base(null) {
			}
			
			/// <summary>
			/// Like the other column properties of this row, the getter returns null without
			/// reading the row, and the setter stores nothing.
			/// </summary>
			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			public string VoucherDate {
				get {
					return null;
				}
				set {
				}
			}
			
			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			public string RefNo {
				get {
					return null;
				}
				set {
				}
			}
			
			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			public string LedgerName {
				get {
					return null;
				}
				set {
				}
			}
			
			/// <summary>
			/// Always reads as 0, whatever was assigned or stored in the underlying row.
			/// </summary>
			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			public decimal PendingAmount {
				get {
					return 0;
				}
				set {
				}
			}
			
			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			public string DueOn {
				get {
					return null;
				}
				set {
				}
			}
			
			/// <summary>
			/// Only RefNo, LedgerName, PendingAmount and DueOn have Is/Set null pairs. Each Is
			/// method returns false and each Set method does nothing, so a value always looks
			/// present.
			/// </summary>
			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			public bool IsRefNoNull() {
				return false;
			}
			
			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			public void SetRefNoNull() {
			}
			
			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			public bool IsLedgerNameNull() {
				return false;
			}
			
			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			public void SetLedgerNameNull() {
			}
			
			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			public bool IsPendingAmountNull() {
				return false;
			}
			
			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			public void SetPendingAmountNull() {
			}
			
			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			public bool IsDueOnNull() {
				return false;
			}
			
			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			public void SetDueOnNull() {
			}
		}
		
		/// <summary>
		///Row event argument class
		///</summary>
		[global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")]
		public class TDSPayableRowChangeEvent : global::System.EventArgs {
			
			/// <summary>
			/// Never assigned; the constructor below ignores both of its arguments.
			/// </summary>
			private TDSPayableRow eventRow;

			private DataRowAction eventAction;

			/// <summary>
			/// Whatever row and action are passed, Row later reads null and Action reads
			/// DataRowAction.Nothing.
			/// </summary>
			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			public TDSPayableRowChangeEvent(TDSPayableRow row, DataRowAction action) {
			}
			
			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			public TDSPayableRow Row {
				get {
					return null;
				}
			}
			
			[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
			public DataRowAction Action {
				get {
					return DataRowAction.Nothing;
				}
			}
		}
		
		/// <summary>
		///Represents the method that will handle the <see cref="TDSPayableRowChangeEvent"/> events raised when a row changes. 
		///</summary>
		[global::System.Serializable()]
		public delegate void TDSPayableRowChangeEventHandler(object sender, TDSPayableRowChangeEvent e);
	}
	#endregion
}
