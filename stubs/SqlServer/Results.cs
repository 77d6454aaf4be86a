// Stand-in for Microsoft SQL Server: turns a SQLite result into a TDS result set, choosing each
// column's SQL Server type from its declared type or, for expressions, from the values.
using System;
using System.Collections.Generic;
using System.Globalization;
using System.Linq;
using System.Text;
using Microsoft.Data.Sqlite;

namespace SqlServer
{
    public static class Results
    {
        static readonly CultureInfo Inv = CultureInfo.InvariantCulture;

        public static long Write(TdsWriter w, SqliteDataReader r, bool inProc, bool nocount, Func<string, string, string, string> declaredType, string[] hints, bool browse = false)
        {
            int n = r.FieldCount;
            var decl = new string[n]; var cols = new Column[n]; var full = new string[n];
            var baseTable = new string[n]; var baseColumn = new string[n]; var key = new bool[n];
            System.Data.DataTable schema = null;
            try { schema = r.GetSchemaTable(); } catch (Exception) { }
            // One * among the select list's items: the items after it are the last columns.
            int star = hints == null || hints.Count(h => h == "*") != 1 ? -1 : Array.IndexOf(hints, "*");
            if (star >= 0 && hints.Length - 1 <= n) hints = Enumerable.Range(0, n).Select(i => i < star ? hints[i] : i >= n - (hints.Length - 1 - star) ? hints[i - n + hints.Length] : null).ToArray();
            for (int i = 0; i < n; i++)
            {
                string name = r.GetName(i);
                if (name.Contains("(")) name = "";
                cols[i] = new Column { Name = name };
                // SQLite's own storage class names (upper case) mean "no declared type": judge by the values.
                try { decl[i] = r.GetDataTypeName(i).Trim(); } catch (Exception) { decl[i] = ""; }
                decl[i] = decl[i] == "INTEGER" || decl[i] == "REAL" || decl[i] == "TEXT" || decl[i] == "BLOB" ? "" : decl[i].ToLowerInvariant();
                // SUM/MIN/MAX of a money or decimal column keeps the column's type, as in SQL Server.
                if (decl[i] == "" && hints != null && hints.Length == n && hints[i] != null && hints[i] != "*")
                {
                    full[i] = hints[i]; decl[i] = hints[i].Split('(')[0];
                }
                if (schema != null && i < schema.Rows.Count)
                {
                    var info = schema.Rows[i];
                    string table = info["BaseTableName"] as string, column = info["BaseColumnName"] as string;
                    if (!string.IsNullOrEmpty(table) && !string.IsNullOrEmpty(column))
                    {
                        full[i] = declaredType(info["BaseCatalogName"] as string, table, column);
                        // a computed column (declared "computed:type") is read-only
                        if (full[i] != null && full[i].StartsWith("computed:")) { cols[i].Computed = true; full[i] = full[i].Substring(9); }
                        if (!string.IsNullOrEmpty(full[i])) decl[i] = full[i].Split('(')[0].Trim();
                        cols[i].Identity = info["IsAutoIncrement"] is bool && (bool)info["IsAutoIncrement"];
                        cols[i].NotNull = info["AllowDBNull"] is bool && !(bool)info["AllowDBNull"];
                        baseTable[i] = table; baseColumn[i] = column; key[i] = info["IsKey"] is bool && (bool)info["IsKey"];
                    }
                }
            }
            var rows = new List<object[]>();
            while (r.Read())
            {
                var row = new object[n];
                for (int i = 0; i < n; i++) row[i] = r.IsDBNull(i) ? null : r.GetValue(i);
                rows.Add(row);
            }
            for (int i = 0; i < n; i++)
            {
                Choose(cols[i], decl[i], rows, i);
                bool ok = true;
                foreach (var row in rows)
                {
                    try { row[i] = ConvertFor(cols[i], row[i]); }
                    catch (Exception) { ok = false; break; }
                }
                // A value that will not convert turns the whole column into nvarchar(max) text in
                // this stub, whereas SQL Server keeps a column's type whatever its rows hold.
                if (!ok)
                {
                    cols[i].Kind = ColKind.NVarChar; cols[i].Size = -1;
                    foreach (var row in rows) row[i] = row[i] == null ? null : row[i] is DateTime ? Functions.Canonical((DateTime)row[i]) : Functions.ToText(row[i]);
                }
                if (cols[i].Kind == ColKind.NVarChar && cols[i].Size >= 0)
                {
                    int max = rows.Select(row => row[i] == null ? 0 : ((string)row[i]).Length).DefaultIfEmpty(0).Max();
                    int size = Size(full[i]);
                    cols[i].Fixed = size > 0 && max <= size && (full[i].StartsWith("char") || full[i].StartsWith("nchar"));
                    cols[i].Size = size == -1 || max > 4000 ? -1 : size > 0 && max <= size ? size : 4000;
                    if (cols[i].Fixed) foreach (var row in rows) if (row[i] != null) row[i] = ((string)row[i]).PadRight(size);
                }
                if (cols[i].Kind == ColKind.Decimal && full[i] != null && full[i].Contains(","))
                {
                    var ps = full[i].Substring(full[i].IndexOf('(') + 1).TrimEnd(')').Split(',');
                    byte p, sc;
                    if (byte.TryParse(ps[0].Trim(), out p) && byte.TryParse(ps[1].Trim(), out sc) && p <= 38 && sc <= p) { cols[i].Precision = p; cols[i].Scale = sc; }
                }
            }
            w.ColMetadata(cols);
            if (browse && n > 0 && baseTable.All(x => x != null)) w.BrowseInfo(cols, baseTable, baseColumn, key);
            foreach (var row in rows) w.Row(cols, row);
            w.Done(inProc ? 0xFF : 0xFD, TdsWriter.DoneMore | (nocount ? 0 : TdsWriter.DoneCount), 0xC1, rows.Count);
            return rows.Count;
        }

        static void Choose(Column c, string decl, List<object[]> rows, int i)
        {
            var values = rows.Select(x => x[i]).Where(x => x != null).ToList();
            switch (decl)
            {
                case "int": case "integer":
                    c.Kind = ColKind.Int;
                    c.Size = values.All(v => v is long && (long)v >= int.MinValue && (long)v <= int.MaxValue) ? 4 : 8;
                    if (values.Any(v => v is double) || values.Any(v => v is string && !string.IsNullOrEmpty((string)v))) goto default;
                    return;
                case "bigint": c.Kind = ColKind.Int; c.Size = 8; return;
                case "smallint": c.Kind = ColKind.Int; c.Size = 2; return;
                case "tinyint": c.Kind = ColKind.Int; c.Size = 1; return;
                case "bit": case "boolean": c.Kind = ColKind.Bit; return;
                case "float": case "double": c.Kind = ColKind.Float; c.Size = 8; return;
                case "real": c.Kind = ColKind.Float; c.Size = 4; return;
                case "money": case "smallmoney": c.Kind = ColKind.Money; return;
                case "decimal": case "numeric":
                    // A decimal column without a usable (p,s) goes out with precision 38 and a
                    // scale of at least 2 taken from the values, while SQL Server reports the
                    // declared precision and scale, which is (18,0) when none was given.
                    c.Kind = ColKind.Decimal; c.Precision = 38;
                    c.Scale = (byte)Math.Max(2, values.Select(v => Decimals(v)).DefaultIfEmpty(0).Max());
                    return;
                // date and datetime2 are sent as datetime in this stub, whereas SQL Server sends
                // each in its own TDS type.
                case "datetime": case "date": case "datetime2": case "smalldatetime":
                    c.Kind = ColKind.DateTime; c.Size = decl == "smalldatetime" ? 4 : 8; return;
                case "uniqueidentifier": c.Kind = ColKind.Guid; return;
                // char, varchar, text and xml columns all go out as Unicode nvarchar in this stub,
                // whereas SQL Server sends each in its own TDS type.
                case "char": case "varchar": case "nchar": case "nvarchar": case "text": case "ntext": case "sysname": case "xml":
                    c.Kind = ColKind.NVarChar; c.Size = 4000; return;
                // rowversion and timestamp go out as varbinary here, where SQL Server sends them
                // as binary(8).
                case "binary": case "varbinary": case "image": case "blob": case "timestamp": case "rowversion":
                    if (decl == "blob" && values.Any(v => !(v is byte[]))) goto default;
                    c.Kind = ColKind.VarBinary; c.Size = values.Any(v => v is byte[] && ((byte[])v).Length > 8000) ? -1 : 8000; return;
                default:
                    // With no non-null values an expression column is sent as a 4-byte int, and
                    // otherwise its type follows the values returned, whereas SQL Server types an
                    // expression column from the expression itself, whatever rows come back.
                    if (values.Count == 0) { c.Kind = ColKind.Int; c.Size = 4; return; }
                    if (values.All(v => v is long)) { c.Kind = ColKind.Int; c.Size = values.All(v => (long)v >= int.MinValue && (long)v <= int.MaxValue) ? 4 : 8; return; }
                    if (values.All(v => v is long || v is double)) { c.Kind = ColKind.Float; c.Size = 8; return; }
                    if (values.All(v => v is string && Functions.IsStoredDate((string)v))) { c.Kind = ColKind.DateTime; c.Size = 8; return; }
                    if (values.All(v => v is byte[])) { c.Kind = ColKind.VarBinary; c.Size = values.Any(v => ((byte[])v).Length > 8000) ? -1 : 8000; return; }
                    c.Kind = ColKind.NVarChar; c.Size = 4000; return;
            }
        }

        // n of a declared type "nvarchar(n)"; -1 for (max) and text types; 0 when not known.
        static int Size(string full)
        {
            if (full == null) return 0;
            if (full.Contains("max") || full.Contains("text")) return -1;
            int open = full.IndexOf('('); int n;
            return open > 0 && int.TryParse(full.Substring(open + 1).TrimEnd(')').Trim(), out n) && n <= 4000 ? n : 0;
        }

        static int Decimals(object v)
        {
            if (!(v is double)) return 0;
            string s = ((double)v).ToString("0.##########", Inv); int dot = s.IndexOf('.');
            return dot < 0 ? 0 : Math.Min(10, s.Length - dot - 1);
        }

        // Converts a stored value to the CLR type the column's TDS type is written from.
        public static object ConvertFor(Column c, object v)
        {
            if (v == null || v is DBNull) return null;
            switch (c.Kind)
            {
                case ColKind.Int:
                    {
                        if (v is long) return v;
                        if (v is string && ((string)v).Trim() == "") return 0L;
                        if (v is bool) return (bool)v ? 1L : 0L;
                        double d = v is string ? double.Parse((string)v, NumberStyles.Any, Inv) : Convert.ToDouble(v, Inv);
                        if (d != Math.Floor(d)) throw new InvalidCastException();
                        return (long)d;
                    }
                case ColKind.Bit:
                    if (v is string) { string s = ((string)v).Trim(); if (s.Equals("true", StringComparison.OrdinalIgnoreCase)) return true; if (s.Equals("false", StringComparison.OrdinalIgnoreCase) || s == "") return false; return double.Parse(s, Inv) != 0; }
                    return Convert.ToDouble(v, Inv) != 0;
                case ColKind.Float:
                    if (v is string) return ((string)v).Trim() == "" ? 0.0 : double.Parse((string)v, NumberStyles.Any, Inv);
                    return Convert.ToDouble(v, Inv);
                case ColKind.Money:
                case ColKind.Decimal:
                    if (v is string) return ((string)v).Trim() == "" ? 0m : decimal.Parse((string)v, NumberStyles.Any, Inv);
                    if (v is double) return (decimal)Math.Round((double)v, 10);
                    return Convert.ToDecimal(v, Inv);
                case ColKind.DateTime:
                    {
                        if (v is DateTime) return v;
                        var d = Functions.ToDate(v is string ? v : v);
                        if (d == null) throw new InvalidCastException();
                        return d.Value;
                    }
                case ColKind.Guid:
                    if (v is Guid) return v;
                    if (v is byte[] && ((byte[])v).Length == 16) return new Guid((byte[])v);
                    return Guid.Parse(Functions.ToText(v));
                case ColKind.NVarChar:
                    if (v is DateTime) return Functions.Canonical((DateTime)v);
                    if (v is bool) return (bool)v ? "1" : "0";
                    return Functions.ToText(v);
                case ColKind.VarBinary:
                    if (v is byte[]) return v;
                    if (v is string) throw new InvalidCastException();
                    return Encoding.UTF8.GetBytes(Functions.ToText(v));
            }
            return v;
        }
    }
}
