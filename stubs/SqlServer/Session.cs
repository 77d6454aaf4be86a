// Stand-in for Microsoft SQL Server: one login's session. Keeps the SQLite connection of the
// current database, the transaction count and the variables, and runs T-SQL statements,
// stored procedures and sp_executesql, writing result sets, counts and errors as TDS tokens.
using System;
using System.Collections.Generic;
using System.Globalization;
using System.IO;
using System.Linq;
using System.Text;
using Microsoft.Data.Sqlite;

namespace SqlServer
{
    /// <summary>
    /// Interprets each login's T-SQL statement by statement over one SQLite file per database.
    /// Batch splits the text at GO lines and Parser turns each part into statements; Run walks the
    /// control flow, and Simple dispatches the rest, most of which Translator rewrites for SQLite
    /// and runs on the single connection. Rows, counts and messages go out through the TdsWriter
    /// that Batch or Rpc last set. Procedures are kept as source text in a __procs table and parsed
    /// again on each call; functions there are parsed once and registered as SQLite functions when
    /// the database is opened or created. Each call gets its own variable dictionary, and errors
    /// travel as TSqlError or SqliteException until Describe gives them SQL Server numbers.
    /// </summary>
    public class TSqlError : Exception
    {
        public int Number;
        public TSqlError(int number, string message) : base(message) { Number = number; }
    }

    class ReturnSignal : Exception { public object Value; }
    class LoopSignal : Exception { public bool Break; }

    public class Variable { public object Value; public string Type; public bool IsText; }

    public class Session : ITranslateContext
    {
        SqliteConnection conn;
        string loginDatabase;
        public string Database { get; private set; }
        int tranCount;
        bool nocount;
        // SET NO_BROWSETABLE ON (SqlCommandBuilder's key-info query): results name their base table and key columns.
        bool browse;
        long rowcount;
        int lastError;
        Dictionary<string, Variable> vars = new Dictionary<string, Variable>(StringComparer.OrdinalIgnoreCase);
        Dictionary<string, char> textColumns;
        readonly HashSet<string> attached = new HashSet<string>(StringComparer.OrdinalIgnoreCase);
        TdsWriter w;
        bool inProc;
        static long nextTran;
        byte[] tranId = new byte[8];

        // The catalog views the program's scripts may ask (sysobjects, sys.*, INFORMATION_SCHEMA.*), over SQLite's own.
        static readonly string[] CatalogViews =
        {
            "CREATE TEMP VIEW sysobjects AS SELECT name, rowid AS id, CASE type WHEN 'table' THEN 'U' ELSE 'V' END AS xtype, CASE type WHEN 'table' THEN 'U' ELSE 'V' END AS type, 0 AS uid, 0 AS parent_obj, 1 AS schema_id FROM main.sqlite_master WHERE type IN ('table','view') AND name NOT LIKE 'sqlite%' AND name <> '__procs' " +
            "UNION ALL SELECT name, 1000000 + rowid, CASE kind WHEN 'F' THEN 'FN' WHEN 'T' THEN 'TR' ELSE 'P' END, CASE kind WHEN 'F' THEN 'FN' WHEN 'T' THEN 'TR' ELSE 'P' END, 0, 0, 1 FROM main.__procs",
            "CREATE TEMP VIEW sys_objects AS SELECT name, id AS object_id, type, xtype AS type_desc, schema_id, parent_obj AS parent_object_id FROM sysobjects",
            "CREATE TEMP VIEW sys_tables AS SELECT name, object_id, schema_id, type FROM sys_objects WHERE type = 'U'",
            "CREATE TEMP VIEW sys_views AS SELECT name, object_id, schema_id, type FROM sys_objects WHERE type = 'V'",
            "CREATE TEMP VIEW sys_procedures AS SELECT name, object_id, schema_id, type FROM sys_objects WHERE type = 'P'",
            "CREATE TEMP VIEW INFORMATION_SCHEMA_TABLES AS SELECT @db AS TABLE_CATALOG, 'dbo' AS TABLE_SCHEMA, name AS TABLE_NAME, CASE type WHEN 'table' THEN 'BASE TABLE' ELSE 'VIEW' END AS TABLE_TYPE FROM main.sqlite_master WHERE type IN ('table','view') AND name NOT LIKE 'sqlite%' AND name <> '__procs'",
            "CREATE TEMP VIEW INFORMATION_SCHEMA_ROUTINES AS SELECT @db AS ROUTINE_CATALOG, 'dbo' AS ROUTINE_SCHEMA, name AS ROUTINE_NAME, name AS SPECIFIC_NAME, CASE kind WHEN 'F' THEN 'FUNCTION' ELSE 'PROCEDURE' END AS ROUTINE_TYPE, definition AS ROUTINE_DEFINITION FROM main.__procs WHERE kind IN ('P','F')",
            "CREATE TEMP VIEW INFORMATION_SCHEMA_COLUMNS AS SELECT @db AS TABLE_CATALOG, 'dbo' AS TABLE_SCHEMA, m.name AS TABLE_NAME, p.name AS COLUMN_NAME, p.cid + 1 AS ORDINAL_POSITION, p.dflt_value AS COLUMN_DEFAULT, " +
            "CASE p.\"notnull\" WHEN 1 THEN 'NO' ELSE 'YES' END AS IS_NULLABLE, CASE WHEN p.type = 'INTEGER' THEN 'int' WHEN instr(p.type, '(') > 0 THEN lower(trim(substr(p.type, 1, instr(p.type, '(') - 1))) ELSE lower(p.type) END AS DATA_TYPE, " +
            "CASE WHEN instr(p.type, '(') > 0 AND (p.type LIKE '%char%' OR p.type LIKE '%binary%') THEN CASE WHEN p.type LIKE '%max%' THEN -1 ELSE CAST(substr(p.type, instr(p.type, '(') + 1) AS INTEGER) END END AS CHARACTER_MAXIMUM_LENGTH " +
            "FROM main.sqlite_master m JOIN pragma_table_info(m.name) p WHERE m.type IN ('table','view') AND m.name NOT LIKE 'sqlite%' AND m.name <> '__procs'",
            "CREATE TEMP VIEW sys_columns AS SELECT c.COLUMN_NAME AS name, o.id AS object_id, c.ORDINAL_POSITION AS column_id FROM INFORMATION_SCHEMA_COLUMNS c JOIN sysobjects o ON o.name = c.TABLE_NAME",
            "CREATE TEMP VIEW syscolumns AS SELECT name, object_id AS id, column_id AS colid FROM sys_columns",
            "CREATE TEMP TABLE sysdatabases (name TEXT COLLATE NOCASE, dbid INTEGER, filename TEXT, size INTEGER)",
            "CREATE TEMP VIEW sys_databases AS SELECT name, dbid AS database_id FROM sysdatabases",
            // one data file per database; size in 8 KB pages, as SQL Server counts it
            "CREATE TEMP VIEW sys_master_files AS SELECT dbid AS database_id, name, filename AS physical_name, size FROM sysdatabases",
        };

        // Fills sysdatabases from the data folder before a statement that reads it.
        public void RefreshDatabases()
        {
            Exec("DELETE FROM temp.sysdatabases");
            // Only the .db files of the data folder are listed, in name order and numbered from 5,
            // while SQL Server's list also holds master, tempdb, model and msdb; a 10000-byte file
            // shows size (10000 + 8191) / 8192 = 2 pages.
            int id = 5;
            foreach (var f in Directory.GetFiles(Program.DataFolder, "*.db").OrderBy(x => x))
                using (var c = conn.CreateCommand())
                {
                    c.CommandText = "INSERT INTO temp.sysdatabases VALUES (@n, @i, @f, @s)";
                    c.Parameters.AddWithValue("@n", Path.GetFileNameWithoutExtension(f)); c.Parameters.AddWithValue("@i", id++); c.Parameters.AddWithValue("@f", f);
                    c.Parameters.AddWithValue("@s", (new FileInfo(f).Length + 8191) / 8192);
                    c.ExecuteNonQuery();
                }
        }

        static readonly bool Trace = Environment.GetEnvironmentVariable("SQLSERVER_TRACE") == "1";

        // The file of a database: names compare without case, a new file keeps the name as written.
        public static string PathOf(string db)
        {
            string name = db.Trim() + ".db";
            foreach (var f in Directory.GetFiles(Program.DataFolder, "*.db"))
                if (string.Equals(Path.GetFileName(f), name, StringComparison.OrdinalIgnoreCase)) return f;
            return Path.Combine(Program.DataFolder, name);
        }

        public void Open(string db)
        {
            if (!db.Equals("master", StringComparison.OrdinalIgnoreCase) && !File.Exists(PathOf(db)))
                throw new TSqlError(4060, "Cannot open database \"" + db + "\" requested by the login. The login failed.");
            loginDatabase = db;
            Connect(db);
        }

        void Connect(string db)
        {
            if (conn != null) conn.Dispose();
            conn = new SqliteConnection("Data Source=" + PathOf(db) + ";Pooling=False");
            conn.Open();
            conn.DefaultTimeout = 60;
            Functions.Register(conn);
            Exec("PRAGMA busy_timeout = 30000");
            Exec("PRAGMA journal_mode = WAL");
            Exec("CREATE TABLE IF NOT EXISTS __procs (name TEXT PRIMARY KEY COLLATE NOCASE, kind TEXT, definition TEXT)");
            foreach (var view in CatalogViews) Exec(view.Replace("@db", "'" + db.Replace("'", "''") + "'"));
            Database = db; attached.Clear(); textColumns = null; declared.Clear(); tranCount = 0;
            var funcs = new List<KeyValuePair<string, string>>();
            using (var c = conn.CreateCommand())
            {
                c.CommandText = "SELECT name, definition FROM __procs WHERE kind = 'F'";
                using (var r = c.ExecuteReader()) while (r.Read()) funcs.Add(new KeyValuePair<string, string>(r.GetString(0), r.GetString(1)));
            }
            foreach (var f in funcs) RegisterFunction(f.Key, f.Value);
        }

        // A scalar user function (CREATE FUNCTION ... RETURNS type AS BEGIN ... RETURN x END) called from SQL.
        void RegisterFunction(string name, string def)
        {
            var t = Lexer.Lex(def);
            int open = t.FindIndex(x => x.IsOp("(")); int close = open, d = 0;
            for (int i = open; i < t.Count; i++) { if (t[i].IsOp("(")) d++; else if (t[i].IsOp(")") && --d == 0) { close = i; break; } }
            var ps = new List<ProcParam>();
            foreach (var item in SplitArgs(t, open + 1, close))
            {
                if (item.Count < 2 || item[0].Kind != TokKind.Var) continue;
                int k = 1; if (item[k].Is("AS")) k++;
                ps.Add(new ProcParam { Name = item[0].Text, Type = item[k].Text.ToLowerInvariant() });
            }
            int ret = t.FindIndex(close, x => x.Is("RETURNS"));
            // A function returning TABLE or a table variable gets no SQLite function here, so
            // table-valued functions cannot be called, while SQL Server supports them.
            if (ret < 0 || t[ret + 1].Is("TABLE") || t[ret + 1].Kind == TokKind.Var) return;
            string retType = t[ret + 1].Text.ToLowerInvariant();
            int asAt = t.FindIndex(ret, x => x.Is("AS"));
            if (asAt < 0) return;
            string body = def.Substring(t[asAt].End);
            var stmts = new Parser(body).ParseAll();
            conn.CreateFunction(name, (object[] args) =>
            {
                var saved = vars;
                vars = new Dictionary<string, Variable>(StringComparer.OrdinalIgnoreCase);
                try
                {
                    for (int i = 0; i < ps.Count; i++)
                        vars[ps[i].Name] = new Variable { Type = ps[i].Type, IsText = IsTextType(ps[i].Type), Value = Coerce(i < args.Length && !(args[i] is DBNull) ? args[i] : null, ps[i].Type) };
                    try { Run(stmts); } catch (ReturnSignal r) { return Coerce(r.Value, retType); }
                    return null;
                }
                finally { vars = saved; }
            }, false);
        }

        public void Close() { if (conn != null) { conn.Dispose(); conn = null; } }

        public void Reset()
        {
            if (tranCount > 0) { try { Exec("ROLLBACK"); } catch (SqliteException) { } tranCount = 0; }
            nocount = false; browse = false; vars.Clear();
            if (!Database.Equals(loginDatabase, StringComparison.OrdinalIgnoreCase)) Connect(loginDatabase);
        }

        void Exec(string sql)
        {
            using (var c = conn.CreateCommand()) { c.CommandText = sql; c.ExecuteNonQuery(); }
        }

        // SQL Server updates a view's rows in the table its columns come from; SQLite needs an INSTEAD OF
        // trigger for that. One is made for each table whose key the view shows: an UPDATE of the view's
        // other columns of that table writes them to the table's row with that key.
        void UpdatableView(Tok view)
        {
            if (!view.IsName) return;
            try
            {
                var tables = new Dictionary<string, List<string[]>>(StringComparer.OrdinalIgnoreCase);
                var keys = new Dictionary<string, string>(StringComparer.OrdinalIgnoreCase);
                using (var c = conn.CreateCommand())
                {
                    c.CommandText = "SELECT * FROM \"" + view.Text.Replace("\"", "\"\"") + "\" LIMIT 0";
                    using (var r = c.ExecuteReader())
                        foreach (System.Data.DataRow info in r.GetSchemaTable().Rows)
                        {
                            string table = info["BaseTableName"] as string, column = info["BaseColumnName"] as string, name = info["ColumnName"] as string;
                            if (string.IsNullOrEmpty(table) || string.IsNullOrEmpty(column)) continue;
                            if (info["IsKey"] is bool && (bool)info["IsKey"]) { if (!keys.ContainsKey(table)) keys[table] = column + "\u0001" + name; continue; }
                            if (!tables.ContainsKey(table)) tables[table] = new List<string[]>();
                            if (!tables[table].Any(x => x[0].Equals(column, StringComparison.OrdinalIgnoreCase))) tables[table].Add(new[] { column, name });
                        }
                }
                Func<string, string> q = x => "\"" + x.Replace("\"", "\"\"") + "\"";
                foreach (var table in tables.Keys.Where(keys.ContainsKey))
                {
                    using (var c = conn.CreateCommand())
                    {
                        // a key of one column only: it names one row
                        c.CommandText = "SELECT COUNT(*) FROM pragma_table_info(@t) WHERE pk > 0"; c.Parameters.AddWithValue("@t", table);
                        if (Convert.ToInt64(c.ExecuteScalar()) != 1) continue;
                    }
                    var key = keys[table].Split('\u0001');
                    Exec("CREATE TRIGGER " + q(view.Text + "_update_" + table) + " INSTEAD OF UPDATE OF " + string.Join(", ", tables[table].Select(x => q(x[1]))) + " ON " + q(view.Text) +
                        " BEGIN UPDATE " + q(table) + " SET " + string.Join(", ", tables[table].Select(x => q(x[0]) + " = NEW." + q(x[1]))) + " WHERE " + q(key[0]) + " = OLD." + q(key[1]) + "; END");
                }
            }
            catch (Exception) { }
        }

        // ---------------- entry points from the connection ----------------

        public void Batch(string text, TdsWriter writer)
        {
            w = writer; inProc = false; statementFailed = false; tryDepth = 0;
            bool failed = false;
            foreach (string part in SplitGo(text))
            {
                vars = new Dictionary<string, Variable>(StringComparer.OrdinalIgnoreCase);
                try { Run(new Parser(part).ParseAll()); }
                catch (ReturnSignal) { }
                catch (Exception ex) { Error(ex); failed = true; }
            }
            w.Done(0xFD, failed || statementFailed ? TdsWriter.DoneError : 0, 0, 0);
        }

        bool IsProcName(List<Tok> t)
        {
            if (t[0].Kind != TokKind.Word && t[0].Kind != TokKind.Quoted) return false;
            int n = 0; while (n + 2 < t.Count && t[n + 1].IsOp(".")) n += 2;
            using (var c = conn.CreateCommand())
            {
                c.CommandText = "SELECT COUNT(*) FROM __procs WHERE name = @n AND kind = 'P'"; c.Parameters.AddWithValue("@n", t[n].Text.Trim('[', ']'));
                return Convert.ToInt64(c.ExecuteScalar()) > 0;
            }
        }

        /// <summary>
        /// GO is a batch separator of client tools, and SQL Server itself rejects it as a syntax
        /// error; here the server splits on any line holding only GO, and a line such as GO 5 stays
        /// in the text.
        /// </summary>
        static IEnumerable<string> SplitGo(string text)
        {
            var sb = new StringBuilder();
            foreach (var line in text.Replace("\r\n", "\n").Split('\n'))
            {
                if (line.Trim().Equals("GO", StringComparison.OrdinalIgnoreCase)) { yield return sb.ToString(); sb.Clear(); }
                else sb.Append(line).Append('\n');
            }
            yield return sb.ToString();
        }

        void Error(Exception ex)
        {
            string msg; int number = Describe(ex, out msg);
            if (!(ex is TSqlError) && !(ex is SqliteException)) Console.Error.WriteLine(ex);
            lastError = number; lastErrorMessage = msg;
            // Every error goes out with severity 16, while SQL Server gives some numbers their own
            // level, for example 14 for 2627.
            w.Message(true, number, 16, msg, null);
        }

        // SQL Server's number and wording for an error.
        static int Describe(Exception ex, out string msg)
        {
            var e = ex as TSqlError; int number = 50000; msg = ex.Message;
            if (e != null) number = e.Number;
            else if (ex is SqliteException)
            {
                // A SQLite message "no such table: Orders" becomes 208 with "Invalid object name
                // 'Orders'."; any unique violation becomes 2627 naming a PRIMARY KEY, where SQL
                // Server names the constraint's own type and gives 2601 for a unique index.
                if (msg.Contains("no such table: ")) { number = 208; msg = "Invalid object name '" + After(msg, "no such table: ") + "'."; }
                else if (msg.Contains("no such column: ")) { number = 207; msg = "Invalid column name '" + After(msg, "no such column: ") + "'."; }
                else if (msg.Contains("UNIQUE constraint failed")) { number = 2627; msg = "Violation of PRIMARY KEY constraint. Cannot insert duplicate key. (" + After(msg, "failed: ") + ")"; }
                else if (msg.Contains("NOT NULL constraint failed")) { number = 515; msg = "Cannot insert the value NULL into column '" + After(msg, "failed: ") + "'."; }
                else if (msg.Contains("already exists")) number = 2714;
            }
            return number;
        }

        static string After(string s, string what)
        {
            int i = s.IndexOf(what); string r = s.Substring(i + what.Length).Trim(); int q = r.IndexOf('\''); if (q >= 0) r = r.Substring(0, q);
            return r.TrimEnd('.');
        }

        public void Rpc(string proc, List<RpcParam> ps, TdsWriter writer)
        {
            w = writer; inProc = true; statementFailed = false; tryDepth = 0;
            object ret = 0; bool failed = false;
            var saved = vars;
            try
            {
                if (proc == "sp_executesql")
                {
                    vars = new Dictionary<string, Variable>(StringComparer.OrdinalIgnoreCase);
                    // The declaration string in the second parameter is not read: text values
                    // become nvarchar and others get no type, where SQL Server types each
                    // parameter from that declaration.
                    foreach (var p in ps.Skip(2)) vars[At(p.Name)] = new Variable { Value = ToStored(p.Value), IsText = p.IsText, Type = p.IsText ? "nvarchar" : null };
                    try { Run(new Parser((string)ps[0].Value ?? "").ParseAll()); } catch (ReturnSignal r) { ret = r.Value ?? 0; }
                    for (int i = 2; i < ps.Count; i++) if (ps[i].Output) { ps[i].Value = vars[At(ps[i].Name)].Value; }
                }
                else
                {
                    var args = ps.Select(p => new Arg { Name = string.IsNullOrEmpty(p.Name) ? null : At(p.Name), Value = ToStored(p.Value), IsText = p.IsText, Output = p.Output }).ToList();
                    ret = CallProc(proc, args);
                    for (int i = 0; i < ps.Count; i++) if (ps[i].Output) ps[i].Value = args[i].Value;
                }
            }
            catch (Exception ex) { Error(ex); failed = true; }
            vars = saved;
            if (!failed)
            {
                w.ReturnStatus(Convert.ToInt32(ret));
                for (int i = 0; i < ps.Count; i++)
                {
                    if (!ps[i].Output) continue;
                    w.Byte(0xAC); w.UShort(i); w.BVarChar(ps[i].Name); w.Byte(1); w.Int(0); w.UShort(1);
                    var col = ps[i].Type; if (col.Kind == ColKind.Int && col.Size == 0) col.Size = 4;
                    w.TypeInfo(col); w.Value(col, ConvertValue(col, ps[i].Value));
                }
            }
            w.Done(0xFE, failed || statementFailed ? TdsWriter.DoneError : 0, 0, 0);
        }

        static string At(string name) { return name.StartsWith("@") ? name : "@" + name; }

        // ---------------- transactions ----------------

        public void BeginTran(TdsWriter writer)
        {
            if (tranCount++ == 0)
            {
                Exec("BEGIN");
                tranId = BitConverter.GetBytes(System.Threading.Interlocked.Increment(ref nextTran));
                writer.EnvChangeBytes(8, tranId, new byte[0]);
            }
        }

        public void CommitTran(TdsWriter writer)
        {
            if (tranCount == 0) throw new TSqlError(3902, "The COMMIT TRANSACTION request has no corresponding BEGIN TRANSACTION.");
            if (--tranCount == 0) { Exec("COMMIT"); writer.EnvChangeBytes(9, new byte[0], tranId); }
        }

        public void RollbackTran(TdsWriter writer)
        {
            if (tranCount == 0) throw new TSqlError(3903, "The ROLLBACK TRANSACTION request has no corresponding BEGIN TRANSACTION.");
            // ROLLBACK ends every level, as in SQL Server; but since SAVE TRANSACTION is ignored,
            // ROLLBACK TRANSACTION with a savepoint name also rolls back the whole transaction
            // rather than only back to the savepoint.
            tranCount = 0; Exec("ROLLBACK"); writer.EnvChangeBytes(10, new byte[0], tranId);
        }

        // ---------------- interpreter ----------------

        void Run(List<Stmt> stmts) { foreach (var s in stmts) Run(s); }

        void Run(Stmt s)
        {
            switch (s.Kind)
            {
                case "block": Run(s.Body); break;
                case "if":
                    if (Truth(s.Tokens)) Run(s.Then); else if (s.Else != null) Run(s.Else);
                    break;
                case "while":
                    // At most 10,000,000 passes: a longer WHILE simply stops here, where SQL
                    // Server has no such cap.
                    for (int n = 0; n < 10000000 && Truth(s.Tokens); n++)
                    {
                        try { Run(s.Then); }
                        catch (LoopSignal l) { if (l.Break) break; }
                    }
                    break;
                case "try":
                    {
                        Exception err = null;
                        tryDepth++;
                        try { Run(s.Body); }
                        catch (Exception ex) when (ex is TSqlError || ex is SqliteException) { err = ex; }
                        finally { tryDepth--; }
                        if (err != null)
                        {
                            lastError = Describe(err, out lastErrorMessage);
                            vars["@__error_message"] = new Variable { Value = err.Message, IsText = true };
                            Run(s.Catch);
                        }
                    }
                    break;
                default:
                    try { Simple(s); }
                    catch (Exception ex) when (tryDepth == 0 && StatementLevel(ex))
                    {
                        // Like SQL Server, a constraint violation or a failed DROP ends the statement, not the batch.
                        Error(ex); statementFailed = true;
                    }
                    break;
            }
        }

        int tryDepth;
        string lastErrorMessage;
        bool statementFailed;

        static bool StatementLevel(Exception ex)
        {
            var e = ex as TSqlError;
            if (e != null) return e.Number == 3701 || e.Number == 2714 || e.Number == 1801;
            string m = ex.Message;
            return ex is SqliteException && (m.Contains("constraint failed") || m.Contains("already exists"));
        }

        bool Truth(List<Tok> cond)
        {
            var q = new List<Tok> { Translator.Raw("SELECT CASE WHEN") };
            q.AddRange(cond); q.Add(Translator.Raw("THEN 1 ELSE 0 END"));
            return Convert.ToInt64(Scalar(q)) != 0;
        }

        object Eval(List<Tok> expr)
        {
            var q = new List<Tok> { Translator.Raw("SELECT") }; q.AddRange(expr);
            return Scalar(q);
        }

        object Scalar(List<Tok> query)
        {
            using (var cmd = Command(query))
            using (var r = cmd.ExecuteReader())
                return r.Read() && !r.IsDBNull(0) ? r.GetValue(0) : null;
        }

        SqliteCommand Command(List<Tok> tokens)
        {
            var tr = new Translator(this);
            var toks = tr.TranslateTokens(tokens);
            var cmd = conn.CreateCommand();
            cmd.CommandText = tr.Serialize(toks);
            if (Trace) Console.Error.WriteLine("[" + Database + "] " + cmd.CommandText);
            foreach (var k in toks.Where(x => x.Kind == TokKind.Var && !IsTableVariable(x.Text)).Select(x => x.Text).Distinct(StringComparer.OrdinalIgnoreCase))
            {
                Variable v;
                if (!vars.TryGetValue(k, out v)) throw new TSqlError(137, "Must declare the scalar variable \"" + k + "\".");
                cmd.Parameters.AddWithValue(k, v.Value ?? DBNull.Value);
            }
            return cmd;
        }

        void Simple(Stmt s)
        {
            var t = s.Tokens; Tok a = t[0]; Tok b = t.Count > 1 ? t[1] : null;
            switch (a.Upper)
            {
                case "DECLARE": Declare(t); return;
                case "SET":
                    if (b != null && b.Kind == TokKind.Var) { SetVar(t); return; }
                    // Only NOCOUNT and NO_BROWSETABLE take effect; any other SET option, such as
                    // XACT_ABORT or ANSI_NULLS, is accepted and ignored.
                    if (b != null && b.Is("NOCOUNT")) nocount = t.Count > 2 && t[2].Is("ON");
                    if (b != null && b.Is("NO_BROWSETABLE")) browse = t.Count > 2 && t[2].Is("ON");
                    return;
                case "PRINT": w.Message(false, 0, 0, Functions.ToText(Eval(t.GetRange(1, t.Count - 1))) ?? "", null); return;
                case "RAISERROR":
                case "THROW":
                    {
                        // The error number is always 50000, so THROW 51000, 'x', 1 raises 50000
                        // here. A THROW with no arguments inside CATCH raises an empty message
                        // rather than rethrowing the caught error. RAISERROR's state and format
                        // arguments are not applied to the message.
                        var args = SplitArgs(t, a.Is("THROW") ? 1 : 2, a.Is("THROW") ? t.Count : t.Count - 1);
                        object msg = args.Count > (a.Is("THROW") ? 1 : 0) ? Eval(args[a.Is("THROW") ? 1 : 0]) : "";
                        object sev = !a.Is("THROW") && args.Count > 1 ? Eval(args[1]) : 16L;
                        if (Convert.ToInt64(sev) < 11) { w.Message(false, 50000, Convert.ToInt32(sev), Functions.ToText(msg), null); return; }
                        throw new TSqlError(50000, Functions.ToText(msg));
                    }
                case "RETURN": throw new ReturnSignal { Value = t.Count > 1 ? Eval(t.GetRange(1, t.Count - 1)) : 0L };
                case "BREAK": throw new LoopSignal { Break = true };
                case "CONTINUE": throw new LoopSignal();
                case "BEGIN": BeginTran(w); return;
                case "COMMIT": CommitTran(w); return;
                case "ROLLBACK": RollbackTran(w); return;
                // These statements do nothing here, where SQL Server would set a savepoint, change
                // permissions or run the DBCC command.
                case "SAVE": case "GRANT": case "DENY": case "REVOKE": case "DBCC": case "CHECKPOINT": return;
                case "USE": Use(b.Text); return;
                case "OPEN": case "FETCH": case "CLOSE": case "DEALLOCATE": CursorStatement(t); return;
                case "BACKUP": case "RESTORE": BackupRestore(t); return;
                case "EXEC": case "EXECUTE": ExecStatement(t); return;
                case "TRUNCATE":
                    {
                        // TRUNCATE TABLE also restarts the table's IDENTITY numbering
                        var q = new List<Tok> { Translator.Raw("DELETE FROM") }; q.AddRange(t.Skip(2)); Query(q, 0xC4);
                        try { using (var c = conn.CreateCommand()) { c.CommandText = "DELETE FROM sqlite_sequence WHERE name = @n COLLATE NOCASE"; c.Parameters.AddWithValue("@n", t[t.Count - 1].Text); c.ExecuteNonQuery(); } }
                        catch (SqliteException) { }
                        return;
                    }
                case "CREATE": case "ALTER": case "DROP": Ddl(s); return;
                case "SELECT":
                    if (b != null && IsAssignSelect(t)) { AssignSelect(t); return; }
                    int into = IndexAtDepth0(t, "INTO");
                    if (into > 0 && IndexAtDepth0(t, "FROM") > into)
                    {
                        // A #name target becomes a SQLite TEMP table that keeps the # in its name.
                        var q = new List<Tok> { Translator.Raw("CREATE"), Translator.Raw(t[into + 1].Kind == TokKind.Word && t[into + 1].Text.StartsWith("#") ? "TEMP TABLE" : "TABLE"), t[into + 1], Translator.Raw("AS") };
                        q.AddRange(t.Take(into)); q.AddRange(t.Skip(into + 2));
                        Query(q, 0xC1); textColumns = null; declared.Clear(); return;
                    }
                    Query(t, 0xC1); return;
                case "INSERT": Query(t, 0xC3); return;
                case "UPDATE": Query(Schema.UpdateFrom(t), 0xC5); return;
                case "DELETE": Query(t, 0xC4); return;
                default:
                    // A procedure's name with EXEC left out (as a batch may start) runs the procedure
                    if (IsProcName(t)) { t.Insert(0, Translator.Raw("EXEC")); ExecStatement(t); return; }
                    Query(t, 0); return;
            }
        }

        /// <summary>
        /// OPEN reads all rows at once, as a STATIC cursor would, so later changes to the tables
        /// are not seen. Each FETCH takes the next row whatever direction (PRIOR, FIRST, ABSOLUTE)
        /// it names.
        /// </summary>
        class Cursor { public List<Tok> Query; public List<object[]> Rows; public int Next; }
        readonly Dictionary<string, Cursor> cursors = new Dictionary<string, Cursor>(StringComparer.OrdinalIgnoreCase);
        long fetchStatus = -1;

        // OPEN c / FETCH [NEXT] FROM c INTO @a, @b / CLOSE c / DEALLOCATE c: the rows are read at OPEN.
        void CursorStatement(List<Tok> t)
        {
            int from = t.FindIndex(x => x.Is("FROM"));
            string name = CursorName(t, from);
            Cursor c;
            if (!cursors.TryGetValue(name, out c)) throw new TSqlError(16916, "A cursor with the name '" + name + "' does not exist.");
            if (t[0].Is("OPEN"))
            {
                c.Rows = new List<object[]>(); c.Next = 0;
                using (var cmd = Command(c.Query))
                using (var r = cmd.ExecuteReader())
                    while (r.Read()) { var row = new object[r.FieldCount]; for (int i = 0; i < row.Length; i++) row[i] = r.IsDBNull(i) ? null : r.GetValue(i); c.Rows.Add(row); }
            }
            else if (t[0].Is("FETCH"))
            {
                if (c.Rows == null) throw new TSqlError(16917, "Cursor is not open.");
                int into = t.FindIndex(x => x.Is("INTO"));
                if (c.Next >= c.Rows.Count) { fetchStatus = -1; return; }
                var row = c.Rows[c.Next++]; fetchStatus = 0;
                if (into > 0)
                {
                    var targets = t.Skip(into + 1).Where(x => x.Kind == TokKind.Var).ToList();
                    for (int i = 0; i < targets.Count && i < row.Length; i++) vars[targets[i].Text].Value = Coerce(row[i], vars[targets[i].Text].Type);
                }
            }
            else if (t[0].Is("CLOSE")) c.Rows = null;
            else cursors.Remove(name);
        }

        static string CursorName(List<Tok> t, int from)
        {
            if (from > 0 && from + 1 < t.Count) return t[from + 1].Text;
            return t.Count > 1 ? (t[1].Is("GLOBAL") && t.Count > 2 ? t[2].Text : t[1].Text) : "";
        }

        static int IndexAtDepth0(List<Tok> t, string word)
        {
            int d = 0;
            for (int i = 0; i < t.Count; i++)
            {
                if (t[i].IsOp("(")) d++; else if (t[i].IsOp(")")) d--;
                else if (d == 0 && t[i].Is(word)) return i;
            }
            return -1;
        }

        static List<List<Tok>> SplitArgs(List<Tok> t, int from, int to)
        {
            var list = new List<List<Tok>>(); var cur = new List<Tok>(); int d = 0;
            for (int i = from; i < to; i++)
            {
                if (t[i].IsOp("(")) d++; else if (t[i].IsOp(")")) d--;
                if (d == 0 && t[i].IsOp(",")) { list.Add(cur); cur = new List<Tok>(); continue; }
                cur.Add(t[i]);
            }
            if (cur.Count > 0) list.Add(cur);
            return list;
        }

        static bool IsTextType(string type)
        {
            type = (type ?? "").ToLowerInvariant();
            return type.Contains("char") || type.Contains("text") || type == "sysname" || type == "xml" || type == "uniqueidentifier";
        }

        void Declare(List<Tok> t)
        {
            // DECLARE name CURSOR [options] FOR select
            int forAt = t.FindIndex(x => x.Is("FOR"));
            if (t.Count > 2 && t[1].Kind != TokKind.Var && t.Any(x => x.Is("CURSOR")) && forAt > 0)
            {
                cursors[t[1].Text] = new Cursor { Query = t.Skip(forAt + 1).ToList() };
                return;
            }
            foreach (var item in SplitArgs(t, 1, t.Count))
            {
                if (item.Count < 2 || item[0].Kind != TokKind.Var) continue;
                int i = 1; if (item[i].Is("AS")) i++;
                string type = item[i].Text.ToLowerInvariant();
                if (type == "table")
                {
                    // DECLARE @t TABLE (...): a temporary table named "@t"
                    Exec("DROP TABLE IF EXISTS temp.\"" + item[0].Text + "\"");
                    var q = new List<Tok> { Translator.Raw("CREATE TEMP TABLE"), new Tok(TokKind.Quoted, item[0].Text) }; q.AddRange(item.Skip(i + 1));
                    // The temp table outlives the batch: it stays until the name is declared again
                    // or the connection changes, where SQL Server drops a table variable at the
                    // end of its batch.
                    vars[item[0].Text] = new Variable { Type = "table" };
                    Query(Schema.CreateTable(q), 0); textColumns = null; declared.Clear();
                    continue;
                }
                // Cursor variables raise an error here, while SQL Server accepts DECLARE @c
                // CURSOR.
                if (type == "cursor") throw new TSqlError(50000, "DECLARE CURSOR is not supported by the stand-in.");
                int eq = item.FindIndex(x => x.IsOp("="));
                var v = new Variable { Type = type, IsText = IsTextType(type) };
                vars[item[0].Text] = v;
                if (eq > 0) v.Value = Coerce(Eval(item.GetRange(eq + 1, item.Count - eq - 1)), type);
            }
        }

        void SetVar(List<Tok> t)
        {
            Variable v;
            if (!vars.TryGetValue(t[1].Text, out v)) throw new TSqlError(137, "Must declare the scalar variable \"" + t[1].Text + "\".");
            var expr = t.GetRange(3, t.Count - 3);
            if (t[2].IsOp("+=") || t[2].IsOp("-="))
            {
                expr.Insert(0, t[1]); expr.Insert(1, Translator.Op(t[2].Text.Substring(0, 1))); expr.Insert(2, Translator.Op("(")); expr.Add(Translator.Op(")"));
            }
            v.Value = Coerce(Eval(expr), v.Type);
        }

        static bool IsAssignSelect(List<Tok> t)
        {
            int i = 1; if (t[i].Is("TOP")) i += 2;
            return i + 1 < t.Count && t[i].Kind == TokKind.Var && t[i + 1].IsOp("=");
        }

        void AssignSelect(List<Tok> t)
        {
            int from = IndexAtDepth0(t, "FROM"); int end = from < 0 ? t.Count : from;
            int i = 1; var q = new List<Tok> { t[0] };
            if (t[i].Is("TOP")) { q.Add(t[1]); q.Add(t[2]); i = 3; }
            var targets = new List<string>();
            foreach (var item in SplitArgs(t, i, end))
            {
                targets.Add(item[0].Text);
                if (q.Count > (t[1].Is("TOP") ? 3 : 1)) q.Add(Translator.Op(","));
                q.AddRange(item.Skip(2));
            }
            if (from > 0) q.AddRange(t.Skip(from));
            long n = 0;
            using (var cmd = Command(q))
            using (var r = cmd.ExecuteReader())
                while (r.Read())
                {
                    n++;
                    for (int k = 0; k < targets.Count; k++)
                    {
                        Variable v;
                        if (!vars.TryGetValue(targets[k], out v)) throw new TSqlError(137, "Must declare the scalar variable \"" + targets[k] + "\".");
                        v.Value = Coerce(r.IsDBNull(k) ? null : r.GetValue(k), v.Type);
                    }
                }
            rowcount = n;
        }

        // Keeps a variable's value in the form its declared type is stored in.
        static object Coerce(object v, string type)
        {
            if (v == null || type == null) return v;
            type = type.ToLowerInvariant();
            if (type.Contains("int") && !type.Contains("point")) return Functions.ConvertTo("bigint", v, -1);
            if (type == "bit") return Functions.ConvertTo("bit", v, -1);
            if (type.StartsWith("decimal") || type.StartsWith("numeric") || type.Contains("money") || type == "float" || type == "real") return Functions.ToDouble(v);
            if (type.Contains("date")) return Functions.ConvertTo("datetime", v, -1);
            if (IsTextType(type)) return Functions.ToText(v);
            return v;
        }

        // A value from a client or a literal as it is kept in SQLite.
        public static object ToStored(object v)
        {
            if (v == null || v is DBNull) return null;
            if (v is bool) return (bool)v ? 1L : 0L;
            if (v is DateTime) return Functions.Canonical((DateTime)v);
            if (v is Guid) return v.ToString().ToUpperInvariant();
            // A decimal from a client is stored as a double, so 0.1m becomes the nearest binary
            // value, while SQL Server keeps decimal and money exact.
            if (v is decimal || v is float) return Convert.ToDouble(v);
            if (v is int || v is short || v is byte) return Convert.ToInt64(v);
            return v;
        }

        void Use(string db)
        {
            if (!db.Equals("master", StringComparison.OrdinalIgnoreCase) && !File.Exists(PathOf(db)))
                throw new TSqlError(911, "Database '" + db + "' does not exist. Make sure that the name is entered correctly.");
            // USE opens a new SQLite connection, so # tables, table variables and attached
            // databases are lost, and an open transaction is rolled back with the old connection;
            // in SQL Server they all survive a USE.
            string old = Database; Connect(db);
            w.EnvChange(1, db, old);
        }

        // ---------------- queries ----------------

        void Query(List<Tok> t, int curCmd)
        {
            using (var cmd = Command(t))
            using (var r = cmd.ExecuteReader())
            {
                if (r.FieldCount > 0) { rowcount = Results.Write(w, r, inProc, nocount, DeclaredType, AggregateHints(t), browse); return; }
                while (r.Read()) { }
                // SQL Server counts no rows for a CREATE, ALTER or DROP (SQLite would report the last change's count).
                bool ddl = t.Count > 0 && (t[0].Is("CREATE") || t[0].Is("ALTER") || t[0].Is("DROP"));
                rowcount = ddl ? 0 : Math.Max(0, r.RecordsAffected);
                w.Done(inProc ? 0xFF : 0xFD, TdsWriter.DoneMore | (nocount || ddl ? 0 : TdsWriter.DoneCount), curCmd, rowcount);
            }
        }

        // ---------------- procedures ----------------

        public class Arg { public string Name; public object Value; public bool IsText, Output; }

        void ExecStatement(List<Tok> t)
        {
            int i = 1; string retVar = null;
            if (t[i].IsOp("("))
            {
                // The string runs with the caller's variables in scope, while in SQL Server EXEC
                // (string) runs as its own batch and cannot see them.
                string sql = Functions.ToText(Eval(t.GetRange(i, t.Count - i)));
                Run(new Parser(sql ?? "").ParseAll()); return;
            }
            if (t[i].Kind == TokKind.Var && i + 1 < t.Count && t[i + 1].IsOp("=")) { retVar = t[i].Text; i += 2; }
            int nameEnd = i; while (nameEnd + 1 < t.Count && t[nameEnd + 1].IsOp(".")) nameEnd += t[nameEnd + 2].IsOp(".") ? 1 : 2;
            string name = t[nameEnd].Text;
            var args = new List<Arg>(); var outs = new List<string>();
            foreach (var item in SplitArgs(t, nameEnd + 1, t.Count))
            {
                var a = new Arg(); var expr = item;
                if (item.Count > 2 && item[0].Kind == TokKind.Var && item[1].IsOp("=")) { a.Name = item[0].Text; expr = item.GetRange(2, item.Count - 2); }
                if (expr.Count > 1 && (expr[expr.Count - 1].Is("OUTPUT") || expr[expr.Count - 1].Is("OUT"))) { a.Output = true; expr = expr.GetRange(0, expr.Count - 1); }
                if (expr.Count == 1 && expr[0].Is("DEFAULT")) continue;
                a.Value = Eval(expr);
                a.IsText = a.Value is string;
                if (expr.Count == 1 && expr[0].Kind == TokKind.Var && vars.ContainsKey(expr[0].Text)) a.IsText = vars[expr[0].Text].IsText;
                args.Add(a); outs.Add(a.Output && expr.Count == 1 && expr[0].Kind == TokKind.Var ? expr[0].Text : null);
            }
            object ret;
            bool wasInProc = inProc; inProc = true;
            try
            {
                if (name.Equals("sp_executesql", StringComparison.OrdinalIgnoreCase))
                {
                    var saved = vars;
                    vars = new Dictionary<string, Variable>(StringComparer.OrdinalIgnoreCase);
                    foreach (var a in args.Skip(2)) vars[a.Name] = new Variable { Value = a.Value, IsText = a.IsText };
                    ret = 0L;
                    try { Run(new Parser(Functions.ToText(args[0].Value)).ParseAll()); } catch (ReturnSignal r) { ret = r.Value; }
                    foreach (var a in args.Skip(2)) a.Value = vars[a.Name].Value;
                    vars = saved;
                }
                else ret = CallProc(name, args);
            }
            finally { inProc = wasInProc; }
            for (int k = 0; k < args.Count; k++) if (outs[k] != null) vars[outs[k]].Value = Coerce(args[k].Value, vars[outs[k]].Type);
            if (retVar != null) vars[retVar].Value = ret;
        }

        class ProcParam { public string Name, Type; public List<Tok> Default; public bool Output; }

        object CallProc(string name, List<Arg> args)
        {
            int dot = name.LastIndexOf('.'); if (dot >= 0) name = name.Substring(dot + 1);
            name = name.Trim('[', ']');
            // sp_detach_db is the only system procedure handled here; any other, such as sp_help,
            // is looked up among the stored procedures and fails with 2812.
            if (name.Equals("sp_detach_db", StringComparison.OrdinalIgnoreCase)) { Detach(Functions.ToText(args[0].Value)); return 0L; }
            string def;
            using (var c = conn.CreateCommand())
            {
                c.CommandText = "SELECT definition FROM __procs WHERE name = @n AND kind = 'P'"; c.Parameters.AddWithValue("@n", name);
                def = c.ExecuteScalar() as string;
            }
            if (def == null) throw new TSqlError(2812, "Could not find stored procedure '" + name + "'.");
            List<ProcParam> ps; string body;
            ParseProc(def, out ps, out body);
            var scope = new Dictionary<string, Variable>(StringComparer.OrdinalIgnoreCase);
            var saved = vars; bool savedNocount = nocount;
            vars = scope;
            try
            {
                for (int i = 0; i < ps.Count; i++)
                {
                    var p = ps[i];
                    Arg a = args.FirstOrDefault(x => x.Name != null && x.Name.Equals(p.Name, StringComparison.OrdinalIgnoreCase)) ?? (i < args.Count && args[i].Name == null ? args[i] : null);
                    var v = new Variable { Type = p.Type, IsText = IsTextType(p.Type) };
                    if (a != null) v.Value = Coerce(a.Value, p.Type);
                    else if (p.Default != null) v.Value = Coerce(Eval(p.Default), p.Type);
                    else throw new TSqlError(201, "Procedure or function '" + name + "' expects parameter '" + p.Name + "', which was not supplied.");
                    scope[p.Name] = v;
                }
                object ret = 0L;
                try { Run(new Parser(body).ParseAll()); }
                catch (ReturnSignal r) { ret = r.Value ?? 0L; }
                // Each argument gets its parameter's final value whether or not the parameter is
                // declared OUTPUT, and callers copy back only the ones they mark OUTPUT. SQL
                // Server instead raises an error when OUTPUT is asked of a parameter not declared
                // so.
                foreach (var a in args)
                {
                    var p = a.Name != null ? ps.FirstOrDefault(x => x.Name.Equals(a.Name, StringComparison.OrdinalIgnoreCase)) : (args.IndexOf(a) < ps.Count ? ps[args.IndexOf(a)] : null);
                    if (p != null) a.Value = scope[p.Name].Value;
                }
                return ret;
            }
            finally { vars = saved; nocount = savedNocount; }
        }

        static void ParseProc(string def, out List<ProcParam> ps, out string body)
        {
            var t = Lexer.Lex(def);
            int i = 2; while (i + 1 < t.Count && t[i + 1].IsOp(".")) i += 2;
            i++;
            int asAt = -1, d = 0;
            for (int j = i; j < t.Count; j++)
            {
                if (t[j].IsOp("(")) d++; else if (t[j].IsOp(")")) d--;
                else if (d == 0 && t[j].Is("AS") && !(j > 0 && t[j - 1].Kind == TokKind.Var)) { asAt = j; break; }
            }
            if (asAt < 0) throw new TSqlError(156, "Incorrect syntax near the keyword 'AS'.");
            body = def.Substring(t[asAt].End);
            ps = new List<ProcParam>();
            int end = asAt; while (end > i && (t[end - 1].Is("RECOMPILE") || t[end - 1].Is("ENCRYPTION") || t[end - 1].Is("WITH"))) end--;
            if (i < end && t[i].IsOp("(") && t[end - 1].IsOp(")")) { i++; end--; }
            foreach (var item in SplitArgs(t, i, end))
            {
                if (item.Count < 2 || item[0].Kind != TokKind.Var) continue;
                var p = new ProcParam { Name = item[0].Text };
                int k = 1; if (item[k].Is("AS")) k++;
                p.Type = item[k].Text.ToLowerInvariant();
                int eq = item.FindIndex(x => x.IsOp("="));
                p.Output = item.Any(x => x.Is("OUTPUT") || x.Is("OUT"));
                if (eq > 0) p.Default = item.Skip(eq + 1).TakeWhile(x => !(x.Is("OUTPUT") || x.Is("OUT") || x.Is("READONLY"))).ToList();
                ps.Add(p);
            }
        }

        static string HostPath(string path) { return path.Replace('\\', '/'); }

        // BACKUP DATABASE x TO DISK = 'file' / RESTORE DATABASE x FROM DISK = 'file': copies of the SQLite file.
        void BackupRestore(List<Tok> t)
        {
            if (t.Count < 3 || !t[1].Is("DATABASE")) return;
            string db = t[2].Text;
            var file = t.FirstOrDefault(x => x.Kind == TokKind.Str || (x.Kind == TokKind.Var && vars.ContainsKey(x.Text)));
            if (file == null) throw new TSqlError(3201, "Cannot open backup device.");
            string path = HostPath(file.Kind == TokKind.Var ? Convert.ToString(vars[file.Text].Value) : file.Text);
            // The backup is a SQLite copy made by VACUUM INTO, not SQL Server's backup format, so
            // RESTORE here accepts only such copies, and WITH options other than REPLACE, such as
            // MOVE, have no effect.
            if (t[0].Is("BACKUP"))
            {
                if (!File.Exists(PathOf(db))) throw new TSqlError(911, "Database '" + db + "' does not exist. Make sure that the name is entered correctly.");
                if (File.Exists(path)) File.Delete(path);
                string dir = Path.GetDirectoryName(Path.GetFullPath(path)); if (!string.IsNullOrEmpty(dir)) Directory.CreateDirectory(dir);
                using (var c = new SqliteConnection("Data Source=" + PathOf(db) + ";Pooling=False"))
                {
                    c.Open();
                    using (var cmd = c.CreateCommand()) { cmd.CommandText = "VACUUM INTO @p"; cmd.Parameters.AddWithValue("@p", Path.GetFullPath(path)); cmd.ExecuteNonQuery(); }
                }
                w.Message(false, 3014, 0, "BACKUP DATABASE successfully processed.", null);
            }
            else
            {
                if (db.Equals(Database, StringComparison.OrdinalIgnoreCase)) throw new TSqlError(3101, "Exclusive access could not be obtained because the database is in use.");
                if (!File.Exists(path)) throw new TSqlError(3201, "Cannot open backup device '" + file.Text + "'. Operating system error 2(The system cannot find the file specified.).");
                if (File.Exists(PathOf(db)) && !t.Any(x => x.Is("REPLACE"))) throw new TSqlError(3154, "The backup set holds a backup of a database other than the existing '" + db + "' database.");
                string tmp = PathOf(db) + ".restore";
                File.Copy(path, tmp, true);
                if (File.Exists(PathOf(db))) { File.Delete(PathOf(db)); File.Delete(PathOf(db) + "-wal"); File.Delete(PathOf(db) + "-shm"); }
                File.Move(tmp, PathOf(db));
                w.Message(false, 3014, 0, "RESTORE DATABASE successfully processed.", null);
            }
        }

        // ---------------- DDL ----------------

        void Ddl(Stmt s)
        {
            var t = s.Tokens; string what = t[1].Upper;
            bool create = t[0].Is("CREATE"), alter = t[0].Is("ALTER"), drop = t[0].Is("DROP");
            textColumns = null; declared.Clear();
            if (what == "DATABASE")
            {
                string db = t[2].Text;
                if (create)
                {
                    if (File.Exists(PathOf(db))) throw new TSqlError(1801, "Database '" + db + "' already exists. Choose a different database name.");
                    // CREATE DATABASE x ON (FILENAME = 'file') ... FOR ATTACH: the file is a database this stand-in wrote (a copy of its SQLite file).
                    var file = t.FirstOrDefault(x => x.Kind == TokKind.Str);
                    // FOR ATTACH copies the file into the data folder, where SQL Server uses the
                    // named files in place.
                    if (t.Any(x => x.Is("ATTACH")) && file != null && File.Exists(HostPath(file.Text))) { File.Copy(HostPath(file.Text), PathOf(db)); return; }
                    using (var c = new SqliteConnection("Data Source=" + PathOf(db) + ";Pooling=False")) { c.Open(); using (var cmd = c.CreateCommand()) { cmd.CommandText = "CREATE TABLE IF NOT EXISTS __procs (name TEXT PRIMARY KEY COLLATE NOCASE, kind TEXT, definition TEXT)"; cmd.ExecuteNonQuery(); } }
                }
                else if (drop)
                {
                    if (db.Equals(Database, StringComparison.OrdinalIgnoreCase)) throw new TSqlError(3702, "Cannot drop database \"" + db + "\" because it is currently in use.");
                    if (!File.Exists(PathOf(db))) throw new TSqlError(3701, "Cannot drop the database '" + db + "', because it does not exist or you do not have permission.");
                    if (attached.Contains(db)) { Exec("DETACH DATABASE \"" + db.ToLowerInvariant() + "\""); attached.Remove(db); }
                    File.Delete(PathOf(db)); File.Delete(PathOf(db) + "-wal"); File.Delete(PathOf(db) + "-shm");
                }
                return;
            }
            if (what == "PROC" || what == "PROCEDURE" || what == "FUNCTION" || what == "TRIGGER")
            {
                // Triggers are only stored, showing as TR in sysobjects; no SQLite trigger is made
                // from them here.
                string kind = what == "FUNCTION" ? "F" : what == "TRIGGER" ? "T" : "P";
                var names = new List<string>();
                for (int i = 2; i < t.Count; i++) { if (t[i].IsOp(",") || !(t[i].IsName || t[i].IsOp("."))) break; if (t[i].IsName) names.Add(t[i].Text); if (i + 1 < t.Count && !t[i + 1].IsOp(".") && t[i].IsName && !(drop && i + 1 < t.Count && t[i + 1].IsOp(","))) break; }
                if (drop)
                {
                    for (int i = 2; i < t.Count; i++)
                    {
                        if (!t[i].IsName || t[i].Is("IF") || t[i].Is("EXISTS") || (i + 1 < t.Count && t[i + 1].IsOp("."))) continue;
                        using (var c = conn.CreateCommand()) { c.CommandText = "DELETE FROM __procs WHERE name = @n"; c.Parameters.AddWithValue("@n", t[i].Text); c.ExecuteNonQuery(); }
                    }
                    return;
                }
                string name = names[names.Count - 1];
                string def = s.Source;
                if (alter) def = "CREATE" + def.Substring(5);
                using (var c = conn.CreateCommand())
                {
                    if (create)
                    {
                        c.CommandText = "SELECT count(*) FROM __procs WHERE name = @n"; c.Parameters.AddWithValue("@n", name);
                        // The name is checked only against procedures, functions and triggers, so
                        // one may share a table's name here, which SQL Server refuses with 2714.
                        if (Convert.ToInt64(c.ExecuteScalar()) > 0) throw new TSqlError(2714, "There is already an object named '" + name + "' in the database.");
                    }
                    c.CommandText = "INSERT OR REPLACE INTO __procs (name, kind, definition) VALUES (@n, @k, @d)";
                    c.Parameters.Clear(); c.Parameters.AddWithValue("@n", name); c.Parameters.AddWithValue("@k", kind); c.Parameters.AddWithValue("@d", def);
                    c.ExecuteNonQuery();
                }
                if (kind == "F") RegisterFunction(name, def);
                return;
            }
            if (what == "VIEW" && alter)
            {
                int asAt = IndexAtDepth0(t, "AS");
                Query(new List<Tok> { Translator.Raw("DROP VIEW IF EXISTS"), t[2] }, 0);
                var q = new List<Tok> { Translator.Raw("CREATE") }; q.AddRange(t.Skip(1)); t = q;
            }
            if (what == "VIEW") { t = t.Where(x => !x.Is("SCHEMABINDING")).ToList(); int wi = t.FindIndex(x => x.Is("WITH")); if (wi > 0 && wi < IndexAtDepth0(t, "AS")) t.RemoveAt(wi); Query(t, 0); UpdatableView(t[IndexAtDepth0(t, "AS") - 1]); return; }
            if (what == "TABLE" && create) { Query(Schema.CreateTable(t), 0); return; }
            if (what == "TABLE" && alter)
            {
                int df = t.FindIndex(x => x.Is("DEFAULT")), forAt = t.FindLastIndex(x => x.Is("FOR"));
                if (df > 0 && forAt > df && t.Any(x => x.Is("ADD"))) { AddDefault(t, df, forAt); return; }
                foreach (var q in Schema.AlterTable(t)) Query(q, 0);
                return;
            }
            if (create && (what == "INDEX" || what == "UNIQUE" || what == "CLUSTERED" || what == "NONCLUSTERED")) { Query(Schema.CreateIndex(t), 0); return; }
            if (drop && what == "INDEX")
            {
                // DROP INDEX table.index
                var name = t.Count > 4 && t[3].IsOp(".") ? t[4] : t[2];
                Query(new List<Tok> { Translator.Raw("DROP INDEX IF EXISTS"), name }, 0); return;
            }
            try { Query(t, 0); }
            catch (SqliteException ex) when (drop && ex.Message.Contains("no such"))
            {
                throw new TSqlError(3701, "Cannot drop the " + what.ToLowerInvariant() + " '" + t[t.Count - 1].Text + "', because it does not exist or you do not have permission.");
            }
        }

        static readonly HashSet<string> Aggregates = new HashSet<string>(StringComparer.OrdinalIgnoreCase) { "SUM", "MIN", "MAX" };

        // For each select-list item of the form [ISNULL(]SUM|MIN|MAX([alias.]column)[, x)], the column's
        // declared type when it is money, decimal or float; "bit" for CAST(x AS BIT) [alias]; "*" for * or t.*; the rest null.
        string[] AggregateHints(List<Tok> t)
        {
            if (t.Count < 2 || !t[0].Is("SELECT")) return null;
            int from = IndexAtDepth0(t, "FROM"); if (from < 0) return null;
            int i = 1; if (t[i].Is("DISTINCT") || t[i].Is("ALL")) i++;
            if (t[i].Is("TOP")) { i += 2; if (t[i].Is("PERCENT")) i++; }
            var items = SplitArgs(t, i, from);
            var hints = new string[items.Count]; bool any = false;
            for (int k = 0; k < items.Count; k++)
            {
                var it = items[k]; int p = 0;
                // * or t.*: the columns it stands for are counted when the result is written (Results.Write).
                if (it[it.Count - 1].IsOp("*") && (it.Count == 1 || (it.Count == 3 && it[1].IsOp(".")))) { hints[k] = "*"; continue; }
                // CAST(x AS BIT) is a bit, as in SQL Server (SQLite reports no type for it).
                if (it.Count > 5 && it[0].Is("CAST") && it[1].IsOp("(") && Enumerable.Range(2, it.Count - 4).Any(j => it[j].Is("AS") && it[j + 1].Is("BIT") && it[j + 2].IsOp(")") && (j + 3 == it.Count || it[j + 3].IsName || it[j + 3].Is("AS"))))
                { hints[k] = "bit"; any = true; continue; }
                if (it.Count > 3 && (it[0].Is("ISNULL") || it[0].Is("COALESCE")) && it[1].IsOp("(")) p = 2;
                if (!(it.Count > p + 3 && Aggregates.Contains(it[p].Text) && it[p].Kind == TokKind.Word && it[p + 1].IsOp("("))) continue;
                int c = p + 2; if (it[c].Is("DISTINCT")) c++;
                string alias = null, column;
                if (it[c].IsName && it[c + 1].IsOp(")")) column = it[c].Text;
                else if (it.Count > c + 3 && it[c].IsName && it[c + 1].IsOp(".") && it[c + 2].IsName && it[c + 3].IsOp(")")) { alias = it[c].Text; column = it[c + 2].Text; }
                else continue;
                string type = null;
                try { type = alias != null ? DeclaredType("main", TableOf(t, from, alias), column) : UniqueType(t, from, column); } catch (SqliteException) { }
                if (type != null && (type.Contains("money") || type.StartsWith("decimal") || type.StartsWith("numeric") || type == "float" || type == "real"))
                { hints[k] = type.StartsWith("decimal") || type.StartsWith("numeric") ? "decimal(38" + (type.Contains(",") ? type.Substring(type.IndexOf(',')) : ",0)") : type; any = true; }
            }
            return any ? hints : null;
        }

        // The table an alias of the FROM clause stands for (or the name itself).
        static string TableOf(List<Tok> t, int from, string alias)
        {
            for (int i = from + 1; i + 1 < t.Count; i++)
            {
                if (!t[i].IsName) continue;
                int j = i + 1; if (t[j].Is("AS") && j + 1 < t.Count) j++;
                if (t[j].IsName && t[j].Text.Equals(alias, StringComparison.OrdinalIgnoreCase) && !t[i].IsOp(".")) return t[i].Text;
            }
            return alias;
        }

        // The declared type of a column among the FROM clause's tables, when exactly one has it.
        string UniqueType(List<Tok> t, int from, string column)
        {
            string found = null;
            for (int i = from + 1; i < t.Count; i++)
            {
                if (!t[i].IsName || (i > 0 && t[i - 1].IsOp(".")) || (i + 1 < t.Count && t[i + 1].IsOp("."))) continue;
                string type = DeclaredType("main", t[i].Text, column);
                if (type != null) { if (found != null && found != type) return null; found = type; }
            }
            return found;
        }

        readonly Dictionary<string, string> declared = new Dictionary<string, string>(StringComparer.OrdinalIgnoreCase);

        // The full declared type ("nvarchar(50)", "decimal(18,2)") of a table column, lower case.
        string DeclaredType(string catalog, string table, string column)
        {
            string key = (catalog ?? "main") + "." + table + "." + column, type;
            if (declared.TryGetValue(key, out type)) return type;
            using (var c = conn.CreateCommand())
            {
                c.CommandText = "SELECT name, type, hidden FROM pragma_table_xinfo(@t, @s)"; c.Parameters.AddWithValue("@t", table); c.Parameters.AddWithValue("@s", catalog ?? "main");
                using (var r = c.ExecuteReader()) while (r.Read()) declared[(catalog ?? "main") + "." + table + "." + r.GetString(0)] = (r.GetInt32(2) >= 2 ? "computed:" : "") + r.GetString(1).ToLowerInvariant().Replace(" ", "");
            }
            return declared.TryGetValue(key, out type) ? type : null;
        }

        // ALTER TABLE t ADD [CONSTRAINT c] DEFAULT (x) FOR col: SQLite has no such ALTER, so the default is
        // written into the table's stored definition (a change SQLite documents as safe: no data moves).
        void AddDefault(List<Tok> t, int df, int forAt)
        {
            int i = 2; while (i + 2 < t.Count && t[i + 1].IsOp(".")) i += 2;
            string table = t[i].Text, column = t[forAt + 1].Text;
            string expr = new Translator(this).Translate(t.GetRange(df + 1, forAt - df - 1));
            string sql;
            using (var c = conn.CreateCommand())
            {
                c.CommandText = "SELECT sql FROM main.sqlite_master WHERE type = 'table' AND name = @t COLLATE NOCASE"; c.Parameters.AddWithValue("@t", table);
                sql = c.ExecuteScalar() as string;
            }
            if (sql == null) throw new TSqlError(4902, "Cannot find the object \"" + table + "\" because it does not exist or you do not have permissions.");
            var toks = Lexer.Lex(sql); int d = 0, start = -1;
            for (int k = 0; k < toks.Count; k++)
            {
                if (toks[k].IsOp("(")) { if (d++ == 0) start = k + 1; continue; }
                if (toks[k].IsOp(")") && --d > 0) continue;
                if ((d == 1 && toks[k].IsOp(",")) || (d == 0 && toks[k].IsOp(")")))
                {
                    if (start >= 0 && start < k && toks[start].IsName && toks[start].Text.Equals(column, StringComparison.OrdinalIgnoreCase))
                    {
                        if (toks.Skip(start).Take(k - start).Any(x => x.Is("DEFAULT"))) return;
                        sql = sql.Substring(0, toks[k].Pos) + " DEFAULT (" + expr + ")" + sql.Substring(toks[k].Pos);
                        long version;
                        using (var c = conn.CreateCommand()) { c.CommandText = "PRAGMA schema_version"; version = (long)c.ExecuteScalar(); }
                        Exec("PRAGMA writable_schema = ON");
                        using (var c = conn.CreateCommand())
                        {
                            c.CommandText = "UPDATE main.sqlite_master SET sql = @s WHERE type = 'table' AND name = @t COLLATE NOCASE";
                            c.Parameters.AddWithValue("@s", sql); c.Parameters.AddWithValue("@t", table); c.ExecuteNonQuery();
                        }
                        Exec("PRAGMA schema_version = " + (version + 1));
                        Exec("PRAGMA writable_schema = OFF");
                        return;
                    }
                    start = k + 1;
                    if (d == 0) break;
                }
            }
            throw new TSqlError(1752, "Column '" + column + "' in table '" + table + "' is invalid for creating a default constraint.");
        }

        // ---------------- ITranslateContext ----------------

        // 'T' when every table that has a column of this name declares it text, 'N' when every one declares it
        // a number, else '?'.
        public char ColumnKind(string name)
        {
            if (textColumns == null)
            {
                var map = new Dictionary<string, char>(StringComparer.OrdinalIgnoreCase);
                var tables = new List<string>();
                using (var c = conn.CreateCommand())
                {
                    c.CommandText = "SELECT name FROM sqlite_master WHERE type IN ('table','view') UNION ALL SELECT name FROM sqlite_temp_master WHERE type IN ('table','view')";
                    using (var r = c.ExecuteReader()) while (r.Read()) tables.Add(r.GetString(0));
                }
                foreach (var tb in tables)
                    using (var c = conn.CreateCommand())
                    {
                        c.CommandText = "SELECT name, type FROM pragma_table_info(@t)"; c.Parameters.AddWithValue("@t", tb);
                        try
                        {
                            using (var r = c.ExecuteReader())
                                while (r.Read())
                                {
                                    char kind = KindOf(r.GetString(1)); char prev;
                                    map[r.GetString(0)] = map.TryGetValue(r.GetString(0), out prev) && prev != kind ? '?' : kind;
                                }
                        }
                        catch (SqliteException) { }
                    }
                textColumns = map;
            }
            char v; return textColumns.TryGetValue(name, out v) ? v : '?';
        }

        static char KindOf(string type)
        {
            type = (type ?? "").ToLowerInvariant();
            if (type.Contains("uniqueidentifier") || type.Contains("date") || type == "") return '?';
            if (IsTextType(type)) return 'T';
            if (type.Contains("int") || type.Contains("dec") || type.Contains("num") || type.Contains("money") || type.Contains("float") || type.Contains("real") || type == "bit") return 'N';
            return '?';
        }

        public char VariableKind(string name)
        {
            Variable v;
            if (!vars.TryGetValue(name, out v)) return '?';
            if (v.IsText) return 'T';
            if (v.Type != null) return KindOf(v.Type);
            return v.Value is string ? 'T' : v.Value is long || v.Value is double ? 'N' : '?';
        }

        public bool IsTableVariable(string name) { Variable v; return vars.TryGetValue(name, out v) && v.Type == "table"; }


        public void Attach(string database)
        {
            if (attached.Contains(database)) return;
            if (!File.Exists(PathOf(database))) throw new TSqlError(911, "Database '" + database + "' does not exist. Make sure that the name is entered correctly.");
            using (var c = conn.CreateCommand())
            {
                c.CommandText = "ATTACH DATABASE @p AS \"" + database.ToLowerInvariant() + "\""; c.Parameters.AddWithValue("@p", PathOf(database));
                c.ExecuteNonQuery();
            }
            attached.Add(database);
        }

        // sp_detach_db: the server forgets the database; its file stays in the data folder as <name>_Data.mdf,
        // the name the program's attach (CREATE DATABASE ... FOR ATTACH) reads.
        void Detach(string db)
        {
            if (db.Equals(Database, StringComparison.OrdinalIgnoreCase)) throw new TSqlError(3703, "Cannot detach the database '" + db + "' because it is currently in use.");
            if (!File.Exists(PathOf(db))) throw new TSqlError(15010, "The database '" + db + "' does not exist. Supply a valid database name.");
            if (attached.Contains(db)) { Exec("DETACH DATABASE \"" + db.ToLowerInvariant() + "\""); attached.Remove(db); }
            string file = PathOf(db), target = Path.Combine(Path.GetDirectoryName(file), Path.GetFileNameWithoutExtension(file) + "_Data.mdf");
            File.Delete(target); File.Move(file, target); File.Delete(file + "-wal"); File.Delete(file + "-shm");
        }

        public object SysVar(string name)
        {
            switch (name)
            {
                // @@ROWCOUNT changes only with queries and SELECT assignments, so SET @x = 1
                // leaves it as it was, where SQL Server sets it to 1.
                case "@@ROWCOUNT": return rowcount;
                case "@@TRANCOUNT": return (long)tranCount;
                // @@ERROR keeps the last error's number until another error occurs, where SQL
                // Server sets it to 0 after each statement that succeeds. ERROR_NUMBER and
                // ERROR_MESSAGE likewise answer outside a CATCH block, where SQL Server gives
                // NULL.
                case "@@ERROR": return (long)lastError;
                case "ERROR_NUMBER": return (long)lastError;
                case "ERROR_MESSAGE": return lastErrorMessage;
                case "@@VERSION": return "Microsoft SQL Server 2012 (stand-in over SQLite)";
                case "@@SERVERNAME": return "SqlServer";
                // Every session reports spid 51 and the same version and server name, where SQL
                // Server gives each session its own spid.
                case "@@SPID": return 51L;
                case "@@FETCH_STATUS": return fetchStatus;
                default: return null;
            }
        }

        // ---------------- output params ----------------

        static object ConvertValue(Column c, object v) { return Results.ConvertFor(c, v); }
    }
}
