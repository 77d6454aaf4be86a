// Stand-in for ADODB.Recordset of the ADODB COM library (no COM here): a client-side cursor over a
// DataTable. Open runs the SQL through System.Data.SqlClient on the database stand-in; Filter and
// Sort work on the table; AddNew/Update/Delete write back with parameterized SQL on the table named
// after FROM (identity columns, else the plain-comparable columns, locate the row). A recordset
// opened without a source holds the fields appended to it, in memory.
using System;
using System.Collections.Generic;
using System.Data;
using System.Data.SqlClient;
using System.Linq;
using System.Runtime.InteropServices;
using System.Text;
using System.Text.RegularExpressions;

namespace ADODB
{
    [ProgId("ADODB.Recordset")]
    public class Recordset
    {
        private DataTable table = new DataTable();
        private List<DataRow> rows = new List<DataRow>();
        private int position;
        private bool open;
        private bool stayOnNext;
        private DataRow pending;
        private ConnectionClass connection;
        private string sourceText;
        private object filter = "";
        private string sort = "";

        public Recordset() { Fields = new Fields(this); }

        public Fields Fields { get; private set; }
        public Field this[object Index] { get { return Fields[Index]; } }

        public Connection ActiveConnection
        {
            get { return connection as Connection; }
            set { connection = value; }
        }

        public int State { get { return open ? (int)ObjectStateEnum.adStateOpen : (int)ObjectStateEnum.adStateClosed; } }
        public bool EOF { get { return position >= rows.Count; } }
        public bool BOF { get { return position < 0 || rows.Count == 0; } }
        /// <summary>
        /// This is always the number of visible rows in this stub, while ADO gives -1 for a
        /// forward-only cursor.
        /// </summary>
        public int RecordCount { get { return rows.Count; } }

        /// <summary>ADO filter text ("Name = 'x' AND Qty > 0"); an empty string or 0 (adFilterNone) shows every row.</summary>
        public object Filter
        {
            get { return filter; }
            // Only a string filter takes effect here. Any other value, such as
            // adFilterPendingRecords or an array of bookmarks, shows every row, whereas ADO
            // applies those too.
            set { Flush(); filter = value ?? ""; ApplyView(); }
        }

        public string Sort
        {
            get { return sort; }
            // Sort works here on any recordset, while ADO requires the client-side cursor location
            // (adUseClient) for it.
            set { Flush(); sort = value ?? ""; ApplyView(); }
        }

        internal DataTable Table { get { return table; } }

        /// <summary>
        /// CursorType and LockType are ignored, so every recordset here is a static, updatable
        /// copy. In ADO the defaults, forward-only and read-only, reject AddNew, Update and Delete.
        /// </summary>
        public void Open(object Source = null, object ActiveConnection = null, CursorTypeEnum CursorType = CursorTypeEnum.adOpenUnspecified,
                         LockTypeEnum LockType = LockTypeEnum.adLockUnspecified, int Options = -1)
        {
            if (open) throw new InvalidOperationException("Operation is not allowed when the object is open.");
            var command = Source as Command;
            if (ActiveConnection is string)
            {
                var opened = new Connection();
                opened.Open((string)ActiveConnection);
                ActiveConnection = opened;
            }
            connection = ActiveConnection as ConnectionClass ?? (command != null ? command.ActiveConnection : null) ?? connection;
            if (Source == null || Source is System.Reflection.Missing)
            {
                open = true;
                ApplyView();
                return;
            }
            if (command != null) command.Execute(this);
            else
            {
                if (connection == null) throw new InvalidOperationException("The connection cannot be used to perform this operation.");
                string text = Source.ToString();
                Load(connection, connection.CreateCommand(CommandTextFor(text, Options)), text);
            }
        }

        /// <summary>
        /// Close never fails in this stub: an unsaved edit is dropped and an already closed
        /// recordset closes again quietly, whereas ADO raises an error in both cases.
        /// </summary>
        public void Close()
        {
            pending = null;
            open = false;
            table = new DataTable();
            rows = new List<DataRow>();
        }

        public void MoveFirst() { MoveTo(0); }
        public void MoveLast() { MoveTo(rows.Count - 1); }
        /// <summary>
        /// Moving back past the first record leaves BOF true without error here, while ADO raises
        /// an error when MovePrevious is called with BOF already true.
        /// </summary>
        public void MovePrevious() { MoveTo(Math.Max(-1, position - 1)); }

        public void MoveNext()
        {
            if (EOF && !stayOnNext) throw new InvalidOperationException("Either BOF or EOF is True, or the current record has been deleted.");
            MoveTo(stayOnNext ? position : position + 1);
        }

        private void MoveTo(int record)
        {
            Flush();
            position = record;
            stayOnNext = false;
        }

        public void AddNew(object FieldList = null, object Values = null)
        {
            Flush();
            pending = table.NewRow();
            table.Rows.Add(pending);
            rows.Add(pending);
            position = rows.Count - 1;
            if (FieldList != null && !(FieldList is System.Reflection.Missing)) Update(FieldList, Values);
        }

        public void Update(object Fields = null, object Values = null)
        {
            if (Fields != null && !(Fields is System.Reflection.Missing))
            {
                object[] names = Fields as object[] ?? new[] { Fields };
                object[] values = Values as object[] ?? new[] { Values };
                for (int i = 0; i < names.Length; i++) this.Fields[names[i]].Value = values[i];
            }
            Flush();
        }

        /// <summary>Deletes the current record, in the database too; the next MoveNext goes to the record after it.</summary>
        public void Delete(int AffectRecords = 1)
        {
            // AffectRecords is ignored, so only the current record is deleted. In ADO,
            // adAffectGroup deletes every record the current Filter shows.
            DataRow row = CurrentRow;
            if (pending == row) pending = null;
            if (row.RowState == DataRowState.Added) { table.Rows.Remove(row); }
            else { row.Delete(); Save(row); }
            // The deleted row leaves the view, so until the next move the current record is the
            // one after it, if any. ADO keeps the deleted record current and raises an error when
            // its fields are read.
            rows.RemoveAt(position);
            stayOnNext = true;
        }

        public Recordset Clone(LockTypeEnum LockType = LockTypeEnum.adLockUnspecified)
        {
            // LockType is ignored, so the clone is as updatable as the original, while in ADO
            // adLockReadOnly gives a read-only clone.
            var clone = new Recordset { table = table, connection = connection, sourceText = sourceText, open = open };
            clone.ApplyView();
            return clone;
        }

        internal DataRow CurrentRow
        {
            get
            {
                if (!open) throw new InvalidOperationException("Operation is not allowed when the object is closed.");
                if (BOF || EOF) throw new InvalidOperationException("Either BOF or EOF is True, or the current record has been deleted.");
                return rows[position];
            }
        }

        internal void Edited(DataRow row) { pending = row; }

        /// <summary>Opens the recordset on the first row-returning result of the command; returns the rows affected.</summary>
        internal int Load(ConnectionClass source, SqlCommand command, string text)
        {
            connection = source;
            sourceText = text;
            table = new DataTable();
            int affected;
            using (SqlDataReader reader = command.ExecuteReader())
            {
                do
                {
                    if (reader.FieldCount == 0) continue;
                    DataTable schema = reader.GetSchemaTable();
                    for (int i = 0; i < reader.FieldCount; i++)
                    {
                        DataColumn column = AddColumn(reader.GetName(i), reader.GetFieldType(i) ?? typeof(object));
                        DataRow info = schema != null ? schema.Rows[i] : null;
                        column.ExtendedProperties["identity"] = info != null && (Flag(info, "IsIdentity") || Flag(info, "IsAutoIncrement"));
                        column.ExtendedProperties["size"] = info != null && info["ColumnSize"] is int ? (int)info["ColumnSize"] : 0;
                    }
                    var values = new object[reader.FieldCount];
                    while (reader.Read())
                    {
                        reader.GetValues(values);
                        table.Rows.Add(values);
                    }
                    table.AcceptChanges();
                    open = true;
                    break;
                } while (reader.NextResult());
                reader.Close();
                affected = reader.RecordsAffected;
            }
            filter = "";
            sort = "";
            ApplyView();
            return affected;
        }

        /// <summary>Adds a column named as ADO names it (Caption); a blank or repeated name gets a unique ColumnName.</summary>
        internal DataColumn AddColumn(string name, Type type)
        {
            string unique = name.Length > 0 && !table.Columns.Contains(name) ? name : name + "#" + table.Columns.Count;
            DataColumn column = table.Columns.Add(unique, type);
            column.Caption = name;
            return column;
        }

        /// <summary>The SQL for an ADO source text and its command-type option (table name, procedure or text).</summary>
        internal static string CommandTextFor(string text, int options)
        {
            if (options != -1 && (options & ((int)CommandTypeEnum.adCmdTable | (int)CommandTypeEnum.adCmdTableDirect)) != 0) return "SELECT * FROM " + text;
            if (options != -1 && (options & (int)CommandTypeEnum.adCmdStoredProc) != 0) return "EXEC " + text;
            return text;
        }

        private static bool Flag(DataRow info, string name)
        {
            return info.Table.Columns.Contains(name) && info[name] is bool && (bool)info[name];
        }

        private void ApplyView()
        {
            string rowFilter = filter is string ? (string)filter : "";
            rows = table.Select(rowFilter, sort).ToList();
            position = 0;
            stayOnNext = false;
        }

        private void Flush()
        {
            if (pending == null) return;
            DataRow row = pending;
            pending = null;
            Save(row);
        }

        /// <summary>Writes one added, changed or deleted row back to its table, then accepts it.</summary>
        private void Save(DataRow row)
        {
            if (connection != null && sourceText != null && row.RowState != DataRowState.Unchanged)
            {
                var sql = new StringBuilder();
                var command = connection.CreateCommand("");
                List<DataColumn> columns = table.Columns.Cast<DataColumn>().ToList();
                string target = UpdateTable();
                if (row.RowState == DataRowState.Added)
                {
                    List<DataColumn> set = columns.Where(c => !IsIdentity(c) && row[c] != DBNull.Value).ToList();
                    sql.Append("INSERT INTO ").Append(target).Append(" (").Append(string.Join(", ", set.Select(c => "[" + c.Caption + "]")))
                       .Append(") VALUES (").Append(string.Join(", ", set.Select(c => Add(command, row[c])))).Append("); SELECT SCOPE_IDENTITY()");
                    command.CommandText = sql.ToString();
                    object identity = command.ExecuteScalar();
                    DataColumn identityColumn = columns.FirstOrDefault(IsIdentity)
                                                ?? columns.FirstOrDefault(c => row[c] == DBNull.Value && IsInteger(c.DataType));
                    if (identity != null && identity != DBNull.Value && identityColumn != null)
                        row[identityColumn] = Convert.ChangeType(identity, identityColumn.DataType);
                }
                else
                {
                    if (row.RowState == DataRowState.Deleted) sql.Append("DELETE FROM ").Append(target);
                    else
                    {
                        List<DataColumn> changed = columns.Where(c => !Equals(row[c, DataRowVersion.Original], row[c, DataRowVersion.Current])).ToList();
                        if (changed.Count == 0) { row.AcceptChanges(); return; }
                        sql.Append("UPDATE ").Append(target).Append(" SET ")
                           .Append(string.Join(", ", changed.Select(c => "[" + c.Caption + "] = " + Add(command, row[c]))));
                    }
                    List<DataColumn> keys = columns.Where(IsIdentity).ToList();
                    if (keys.Count == 0) keys = columns.Where(c => IsPlainComparable(c.DataType)).ToList();
                    if (keys.Count == 0) keys = columns.Where(c => c.DataType != typeof(byte[])).ToList();
                    sql.Append(" WHERE ").Append(string.Join(" AND ", keys.Select(c =>
                    {
                        object original = row[c, DataRowVersion.Original];
                        return original == DBNull.Value ? "[" + c.Caption + "] IS NULL" : "[" + c.Caption + "] = " + Add(command, original);
                    })));
                    command.CommandText = sql.ToString();
                    if (command.ExecuteNonQuery() == 0) throw new InvalidOperationException("Row cannot be located for updating. Some values may have been changed since it was last read.");
                }
            }
            row.AcceptChanges();
        }

        /// <summary>The table the source SQL reads from (the first name after FROM, or the bare table name).</summary>
        private string UpdateTable()
        {
            Match match = Regex.Match(sourceText, @"\bFROM\s+((?:\[[^\]]+\]|[\w#@$]+)(?:\.(?:\[[^\]]+\]|[\w#@$]+))*)", RegexOptions.IgnoreCase);
            if (match.Success) return match.Groups[1].Value;
            if (Regex.IsMatch(sourceText.Trim(), @"^[\w#$.\[\]]+$")) return sourceText.Trim();
            throw new InvalidOperationException("Cannot update: the recordset's source names no table.");
        }

        private static string Add(SqlCommand command, object value)
        {
            string name = "@P" + (command.Parameters.Count + 1);
            command.Parameters.AddWithValue(name, value ?? DBNull.Value);
            return name;
        }

        private static bool IsIdentity(DataColumn column) { return column.ExtendedProperties["identity"] is bool && (bool)column.ExtendedProperties["identity"]; }

        private static bool IsInteger(Type type) { return type == typeof(int) || type == typeof(long) || type == typeof(short); }

        private static bool IsPlainComparable(Type type) { return IsInteger(type) || type == typeof(string) || type == typeof(Guid) || type == typeof(bool) || type == typeof(byte); }
    }
}
