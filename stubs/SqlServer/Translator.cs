// Stand-in for Microsoft SQL Server: rewrites one T-SQL (or Jet) statement into SQLite's
// spelling: [names], dbo. and db..table prefixes, TOP, ISNULL/CONVERT/CAST/date functions,
// string + concatenation, #dates#, DELETE *, table hints.
using System;
using System.Collections.Generic;
using System.Globalization;
using System.Linq;
using System.Text;

namespace SqlServer
{
    public interface ITranslateContext
    {
        char ColumnKind(string name);      // 'T' text, 'N' number, '?' not known
        char VariableKind(string name);
        string Database { get; }
        void Attach(string database);
        void RefreshDatabases();
        bool IsTableVariable(string name);
        object SysVar(string name);
    }

    public class Translator
    {
        /// <summary>
        /// GETUTCDATE and GETDATE both become tsql_getdate with nothing to tell them apart, so here
        /// they give the same time, unlike SQL Server, where GETUTCDATE gives UTC. DATALENGTH
        /// becomes SQLite's length, which counts the characters of text, unlike SQL Server, which
        /// counts bytes (two per character of nvarchar).
        /// </summary>
        static readonly Dictionary<string, string> Renames = new Dictionary<string, string>(StringComparer.OrdinalIgnoreCase)
        {
            { "ISNULL", "ifnull" }, { "LEN", "tsql_len" }, { "CHARINDEX", "tsql_charindex" }, { "SUBSTRING", "substr" },
            { "LEFT", "tsql_left" }, { "RIGHT", "tsql_right" }, { "GETDATE", "tsql_getdate" }, { "GETUTCDATE", "tsql_getdate" },
            { "CURRENT_TIMESTAMP", "tsql_getdate()" }, { "NZ", "tsql_nz" }, { "DATEADD", "tsql_dateadd" }, { "DATEDIFF", "tsql_datediff" },
            { "DATEPART", "tsql_datepart" }, { "DATENAME", "tsql_datename" }, { "YEAR", "tsql_year" }, { "MONTH", "tsql_month" },
            { "DAY", "tsql_day" }, { "NEWID", "tsql_newid" }, { "SCOPE_IDENTITY", "last_insert_rowid" }, { "CEILING", "tsql_ceiling" },
            { "FLOOR", "tsql_floor" }, { "POWER", "tsql_power" }, { "SQRT", "tsql_sqrt" }, { "SIGN", "tsql_sign" }, { "SPACE", "tsql_space" },
            { "REPLICATE", "tsql_replicate" }, { "STR", "tsql_str" }, { "ISNUMERIC", "tsql_isnumeric" }, { "ISDATE", "tsql_isdate" },
            { "ASCII", "unicode" }, { "NCHAR", "char" }, { "CONCAT", "tsql_concat" }, { "COUNT_BIG", "count" }, { "REVERSE", "tsql_reverse" },
            { "ROUND", "tsql_round" }, { "CDATE", "tsql_cdate" }, { "CSTR", "tsql_cstr" }, { "CDBL", "tsql_cdbl" }, { "CINT", "tsql_cint" },
            { "CLNG", "tsql_cint" }, { "VAL", "tsql_cdbl" }, { "NOW", "tsql_getdate" }, { "DATALENGTH", "length" }, { "UCASE", "upper" }, { "LCASE", "lower" }, { "MID", "substr" }, { "TRIM", "trim" }, { "FORMAT", "tsql_format" },
        };

        static readonly HashSet<string> TextFunctions = new HashSet<string>(StringComparer.OrdinalIgnoreCase)
        { "substr", "ltrim", "rtrim", "trim", "upper", "lower", "replace", "tsql_left", "tsql_right", "tsql_space", "tsql_replicate",
          "tsql_str", "char", "tsql_datename", "tsql_concat", "tsql_reverse", "tsql_cstr", "tsql_format", "quotename" };

        static readonly HashSet<string> Hints = new HashSet<string>(StringComparer.OrdinalIgnoreCase)
        { "NOLOCK", "ROWLOCK", "UPDLOCK", "HOLDLOCK", "READPAST", "TABLOCK", "TABLOCKX", "PAGLOCK", "READUNCOMMITTED", "READCOMMITTED", "SERIALIZABLE", "XLOCK", "NOWAIT" };

        readonly ITranslateContext ctx;
        public Translator(ITranslateContext ctx) { this.ctx = ctx; }

        public static Tok Raw(string text) { return new Tok(TokKind.Word, text); }
        public static Tok Op(string text) { return new Tok(TokKind.Op, text); }

        public string Translate(List<Tok> input) { return Serialize(TranslateTokens(input)); }

        public List<Tok> TranslateTokens(List<Tok> input)
        {
            var t = new List<Tok>(input);
            // a keyword after a dot is a column name (t.Group)
            for (int i = 1; i < t.Count; i++)
                if (t[i].Kind == TokKind.Word && t[i - 1].IsOp(".") && Keywords.Contains(t[i].Text)) t[i] = new Tok(TokKind.Quoted, t[i].Text) { Pos = t[i].Pos, End = t[i].End };
            AliasAssignments(t);
            var o = new List<Tok>();
            if (t.Count > 1 && t[0].Is("DELETE"))
            {
                if (t[1].IsOp("*")) t.RemoveAt(1);
                if (t.Count > 1 && t[1].IsName && !t[1].Is("FROM")) t.Insert(1, Raw("FROM"));
            }
            for (int i = 0; i < t.Count; i++)
            {
                Tok k = t[i];
                Tok next = i + 1 < t.Count ? t[i + 1] : null;
                // catalog views: master..sysdatabases, sys.objects, INFORMATION_SCHEMA.TABLES
                if (k.IsName && k.Text.Equals("master", StringComparison.OrdinalIgnoreCase) && next != null && next.IsOp(".")) { i++; if (i + 1 < t.Count && t[i + 1].IsOp(".")) i++; continue; }
                if (k.IsName && (k.Text.Equals("sys", StringComparison.OrdinalIgnoreCase) || k.Text.Equals("INFORMATION_SCHEMA", StringComparison.OrdinalIgnoreCase)) && next != null && next.IsOp(".") && i + 2 < t.Count && t[i + 2].IsName)
                {
                    string view = k.Text + "_" + t[i + 2].Text;
                    if (view.Equals("sys_databases", StringComparison.OrdinalIgnoreCase) || view.Equals("sys_master_files", StringComparison.OrdinalIgnoreCase)) ctx.RefreshDatabases();
                    o.Add(new Tok(TokKind.Quoted, view)); i += 2; continue;
                }
                if (k.IsName && k.Text.Equals("sysdatabases", StringComparison.OrdinalIgnoreCase)) ctx.RefreshDatabases();
                // db..table, db.dbo.table
                if (k.IsName && next != null && next.IsOp(".") && i + 2 < t.Count &&
                    (t[i + 2].IsOp(".") || (IsDbo(t[i + 2]) && i + 3 < t.Count && t[i + 3].IsOp("."))))
                {
                    int skip = t[i + 2].IsOp(".") ? 2 : 3;
                    bool function = i + skip + 2 < t.Count && t[i + skip + 2].IsOp("(");
                    if (!function && !string.Equals(k.Text, ctx.Database, StringComparison.OrdinalIgnoreCase))
                    {
                        ctx.Attach(k.Text);
                        o.Add(new Tok(TokKind.Quoted, k.Text.ToLowerInvariant())); o.Add(Op("."));
                    }
                    i += skip; continue;
                }
                if (IsDbo(k) && next != null && next.IsOp(".")) { i++; continue; }
                // owner.function( : SQLite's functions have no owner
                if (k.IsName && next != null && next.IsOp(".") && i + 3 < t.Count && t[i + 2].Kind == TokKind.Word && t[i + 3].IsOp("(")) { i++; continue; }
                // Table hints in WITH ( ... ) are dropped together with their parentheses, so
                // NOLOCK, UPDLOCK, HOLDLOCK and the rest change no locking or isolation here,
                // unlike SQL Server, which applies them to that table. The next check drops the
                // older bare (NOLOCK) form after a table name in the same way.
                if (k.Is("WITH") && next != null && next.IsOp("(") && i + 2 < t.Count && Hints.Contains(t[i + 2].Text))
                {
                    int d = 0; for (i++; i < t.Count; i++) { if (t[i].IsOp("(")) d++; else if (t[i].IsOp(")") && --d == 0) break; }
                    continue;
                }
                if (k.IsOp("(") && next != null && Hints.Contains(next.Text) && i + 2 < t.Count && t[i + 2].IsOp(")") && o.Count > 0 && o[o.Count - 1].IsName)
                { i += 2; continue; }
                // Whatever collation is named, it is replaced by NOCASE, which folds only ASCII
                // case. So comparisons ignore case even for a case-sensitive or binary collation,
                // unlike SQL Server, which compares by the collation that was named.
                if (k.Is("COLLATE") && next != null) { o.Add(k); o.Add(Raw("NOCASE")); i++; continue; }
                if (k.Kind == TokKind.Word && k.Text.StartsWith("#")) { o.Add(new Tok(TokKind.Quoted, k.Text)); continue; }
                if (k.Kind == TokKind.Var && ctx.IsTableVariable(k.Text)) { o.Add(new Tok(TokKind.Quoted, k.Text)); continue; }
                if (k.Kind == TokKind.Date) { o.Add(new Tok(TokKind.Str, Functions.Canonical(Functions.ParseDate(k.Text, false)))); continue; }
                if (k.Kind == TokKind.Str)
                {
                    // Jet's LIKE wildcards * and ? in a pattern that has none of SQL's
                    if (o.Count > 0 && o[o.Count - 1].Is("LIKE") && k.Text.Contains("*") && !k.Text.Contains("%"))
                    { o.Add(new Tok(TokKind.Str, k.Text.Replace('*', '%').Replace('?', '_'))); continue; }
                    o.Add(new Tok(TokKind.Str, NormalizeDateLiteral(k.Text))); continue;
                }
                if (k.Is("DISTINCTROW")) { o.Add(Raw("DISTINCT")); continue; }
                if (k.Kind == TokKind.SysVar)
                {
                    string u = k.Text.ToUpperInvariant();
                    if (u == "@@IDENTITY") o.Add(Raw("last_insert_rowid()"));
                    else o.Add(Literal(ctx.SysVar(u)));
                    continue;
                }
                if (k.Kind == TokKind.Word && k.Is("CURRENT_TIMESTAMP")) { o.Add(Raw("tsql_getdate()")); continue; }
                if (k.Kind == TokKind.Word && next != null && next.IsOp("("))
                {
                    string u = k.Upper;
                    if (u == "CAST")
                    {
                        // CAST ( expr AS type ) -> CONVERT ( type , expr )
                        int d = 0, asAt = -1, close = -1;
                        for (int j = i + 1; j < t.Count; j++)
                        {
                            if (t[j].IsOp("(")) d++;
                            else if (t[j].IsOp(")")) { if (--d == 0) { close = j; break; } }
                            else if (d == 1 && t[j].Is("AS")) asAt = j;
                        }
                        if (asAt > 0 && close > 0)
                        {
                            var repl = new List<Tok> { Raw("CONVERT"), Op("(") };
                            repl.AddRange(t.GetRange(asAt + 1, close - asAt - 1)); repl.Add(Op(","));
                            repl.AddRange(t.GetRange(i + 2, asAt - i - 2)); repl.Add(Op(")"));
                            t.RemoveRange(i, close - i + 1); t.InsertRange(i, repl); k = t[i]; u = "CONVERT";
                        }
                    }
                    if (u == "CONVERT")
                    {
                        int d = 0, j = i + 2; var sb = new StringBuilder();
                        for (; j < t.Count; j++)
                        {
                            if (t[j].IsOp("(")) d++; else if (t[j].IsOp(")")) d--;
                            if (d == 0 && t[j].IsOp(",")) break;
                            sb.Append(t[j].Text);
                        }
                        o.Add(Raw("tsql_convert")); o.Add(Op("(")); o.Add(new Tok(TokKind.Str, sb.ToString().ToLowerInvariant()));
                        i = j - 1; continue;
                    }
                    if (u == "OBJECT_ID")
                    {
                        o.Add(Raw("(SELECT min(id) FROM sysobjects WHERE lower(name) = lower(replace(replace(replace(")); i++;
                        int d = 0, j = i + 1; for (; j < t.Count; j++) { if (t[j].IsOp("(")) d++; else if (t[j].IsOp(")") && d-- == 0) break; }
                        o.AddRange(TranslateTokens(t.GetRange(i + 1, j - i - 1)));
                        o.Add(Raw(", '[', ''), ']', ''), 'dbo.', '')))")); i = j; continue;
                    }
                    if ((u == "ERROR_MESSAGE" || u == "ERROR_NUMBER") && i + 2 < t.Count && t[i + 2].IsOp(")")) { o.Add(Literal(ctx.SysVar(u))); i += 2; continue; }
                    if (u == "IDENT_CURRENT")
                    {
                        int d = 0, j = i + 2; for (; j < t.Count; j++) { if (t[j].IsOp("(")) d++; else if (t[j].IsOp(")") && d-- == 0) break; }
                        o.Add(Raw("(SELECT seq FROM sqlite_sequence WHERE lower(name) = lower(replace(replace(replace(")); o.AddRange(TranslateTokens(t.GetRange(i + 2, j - i - 2)));
                        o.Add(Raw(", '[', ''), ']', ''), 'dbo.', '')))")); i = j; continue;
                    }
                    if (u == "OBJECTPROPERTY")
                    {
                        // OBJECTPROPERTY(id, 'IsUserTable' | 'IsView' | 'IsProcedure' | 'IsScalarFunction' ...)
                        int d = 0, j = i + 2, comma = -1;
                        for (; j < t.Count; j++) { if (t[j].IsOp("(")) d++; else if (t[j].IsOp(")") && d-- == 0) break; else if (d == 0 && t[j].IsOp(",")) comma = j; }
                        if (comma > 0)
                        {
                            o.Add(Raw("(SELECT CASE lower(")); o.AddRange(TranslateTokens(t.GetRange(comma + 1, j - comma - 1)));
                            // Only these six property names are known, and any other gives 0,
                            // unlike SQL Server, which gives NULL for a property name it does not
                            // know.
                            o.Add(Raw(") WHEN 'isusertable' THEN x_ = 'U' WHEN 'istable' THEN x_ = 'U' WHEN 'isview' THEN x_ = 'V' WHEN 'isprocedure' THEN x_ = 'P' WHEN 'isscalarfunction' THEN x_ = 'FN' WHEN 'istrigger' THEN x_ = 'TR' ELSE 0 END FROM (SELECT id AS id_, xtype AS x_ FROM sysobjects) WHERE id_ = ("));
                            o.AddRange(TranslateTokens(t.GetRange(i + 2, comma - i - 2))); o.Add(Raw("))"));
                            i = j; continue;
                        }
                    }
                    if (u == "DB_NAME") { o.Add(new Tok(TokKind.Str, ctx.Database)); i += 2; continue; }
                    string r;
                    if (Renames.TryGetValue(k.Text, out r))
                    {
                        o.Add(Raw(r));
                        if ((u == "DATEADD" || u == "DATEDIFF" || u == "DATEPART" || u == "DATENAME") && i + 2 < t.Count && t[i + 2].Kind == TokKind.Word)
                        { o.Add(Op("(")); o.Add(new Tok(TokKind.Str, t[i + 2].Text.ToLowerInvariant())); i += 2; }
                        continue;
                    }
                }
                o.Add(k);
            }
            return WrapCompoundOrderBy(o);
        }

        // SQLite orders a UNION only by its result columns: a SELECT ... UNION ... ORDER BY
        // <expression> becomes SELECT * FROM (SELECT ... UNION ...) ORDER BY <expression>.
        static List<Tok> WrapCompoundOrderBy(List<Tok> o)
        {
            if (o.Count == 0 || !o[0].Is("SELECT")) return o;
            int depth = 0, union = -1, order = -1;
            for (int i = 0; i < o.Count; i++)
            {
                if (o[i].IsOp("(")) depth++;
                else if (o[i].IsOp(")")) depth--;
                else if (depth == 0 && o[i].Is("UNION")) union = i;
                else if (depth == 0 && o[i].Is("ORDER") && union >= 0) order = i;
            }
            if (order < 0 || !o.Skip(order).Any(x => x.IsOp("("))) return o;
            var w = new List<Tok> { Raw("SELECT"), Op("*"), Raw("FROM"), Op("(") };
            w.AddRange(o.GetRange(0, order)); w.Add(Op(")"));
            w.AddRange(o.GetRange(order, o.Count - order));
            return w;
        }

        /// <summary>T-SQL's select items "alias = expression" become "expression AS alias".</summary>
        static void AliasAssignments(List<Tok> t)
        {
            for (int s = 0; s < t.Count; s++)
            {
                if (!t[s].Is("SELECT")) continue;
                int depth = 0, start = s + 1;
                for (int j = s + 1; j <= t.Count; j++)
                {
                    bool end = j == t.Count;
                    if (!end && t[j].IsOp("(")) { depth++; continue; }
                    if (!end && t[j].IsOp(")") && depth-- > 0) continue;
                    end = end || depth < 0 || (depth == 0 && (t[j].Is("FROM") || t[j].Is("INTO") || t[j].Is("WHERE") || t[j].Is("UNION") || t[j].Is("ORDER") || t[j].Is("GROUP")));
                    if (!end && !(depth == 0 && t[j].IsOp(","))) continue;
                    if (j - start >= 3 && t[start].IsName && t[start + 1].IsOp("="))
                    {
                        Tok alias = t[start];
                        t.RemoveRange(start, 2); j -= 2;
                        t.InsertRange(j, new[] { Raw("AS"), alias }); j += 2;
                    }
                    if (end) break;
                    start = j + 1;
                }
            }
        }

        static bool IsDbo(Tok t) { return t.IsName && string.Equals(t.Text, "dbo", StringComparison.OrdinalIgnoreCase); }

        public static Tok Literal(object v)
        {
            if (v == null || v is DBNull) return Raw("NULL");
            if (v is string) return new Tok(TokKind.Str, (string)v);
            return Raw(Convert.ToString(v, CultureInfo.InvariantCulture));
        }

        // Date literals ('12/15/2026', '15-Dec-2026', '2026-12-15') become the stored form.
        static string NormalizeDateLiteral(string s)
        {
            if (s.Length < 8 || s.Length > 30 || !char.IsDigit(s[0])) return s;
            if (!System.Text.RegularExpressions.Regex.IsMatch(s, @"^(\d{1,4}[-/.](\d{1,2}|[A-Za-z]{3,9})[-/.]\d{2,4})([ T]\d{1,2}:\d{2}(:\d{2}(\.\d{1,7})?)?\s*([AaPp][Mm])?)?$")) return s;
            DateTime? d = Functions.ParseDate(s, false);
            return d == null ? s : Functions.Canonical(d.Value);
        }

        // ---- tree pass: TOP n -> LIMIT n, string + -> || ----

        class Node
        {
            public Tok Tok;            // a single token, or
            public string Func;        // function name before a group (null: plain parentheses)
            public List<Node> Kids;    // group contents (between parentheses, or CASE ... END)
            public bool IsCase;
            public bool IsGroup { get { return Kids != null; } }
        }

        public string Serialize(List<Tok> toks)
        {
            int i = 0; var nodes = Build(toks, ref i, null);
            Rewrite(nodes, true);
            var sb = new StringBuilder(); Emit(nodes, sb); return sb.ToString();
        }

        List<Node> Build(List<Tok> t, ref int i, string until)
        {
            var list = new List<Node>();
            while (i < t.Count)
            {
                Tok k = t[i];
                if (until == ")" && k.IsOp(")")) { i++; return list; }
                if (until == "END" && k.Is("END")) { i++; return list; }
                i++;
                if (k.IsOp("("))
                {
                    string f = null;
                    if (list.Count > 0 && !list[list.Count - 1].IsGroup && list[list.Count - 1].Tok.Kind == TokKind.Word && !IsKeyword(list[list.Count - 1].Tok))
                    { f = list[list.Count - 1].Tok.Text; list.RemoveAt(list.Count - 1); }
                    list.Add(new Node { Func = f, Kids = Build(t, ref i, ")") });
                }
                else if (k.Is("CASE")) list.Add(new Node { IsCase = true, Kids = Build(t, ref i, "END") });
                else list.Add(new Node { Tok = k });
            }
            return list;
        }

        static readonly HashSet<string> Keywords = new HashSet<string>(StringComparer.OrdinalIgnoreCase)
        { "SELECT", "FROM", "WHERE", "AND", "OR", "NOT", "ON", "AS", "THEN", "ELSE", "WHEN", "CASE", "END", "IS", "IN", "LIKE", "BETWEEN",
          "SET", "VALUES", "ORDER", "GROUP", "BY", "HAVING", "UNION", "ALL", "JOIN", "INNER", "LEFT", "RIGHT", "OUTER", "CROSS", "FULL", "LIMIT",
          "DISTINCT", "INTO", "RETURN", "EXISTS", "INSERT", "UPDATE", "DELETE", "TOP", "ASC", "DESC", "NULL", "WITH", "EXCEPT", "INTERSECT",
          "TABLE", "VIEW", "INDEX", "KEY", "PRIMARY", "REFERENCES", "DEFAULT", "CHECK", "UNIQUE", "CONSTRAINT", "IF", "OVER", "PARTITION" };

        static bool IsKeyword(Tok t) { return t.Kind == TokKind.Word && Keywords.Contains(t.Text) && !t.Is("LEFT") && !t.Is("RIGHT") && !t.Is("REPLACE"); }

        static bool IsDelimiter(Node n)
        {
            if (n.IsGroup) return false;
            Tok t = n.Tok;
            if (t.Kind == TokKind.Word) return Keywords.Contains(t.Text);
            return t.Kind == TokKind.Op && (t.Text == "," || t.Text == "=" || t.Text == "<" || t.Text == ">" || t.Text == "<>" || t.Text == "!=" || t.Text == "<=" || t.Text == ">=" || t.Text == ";");
        }

        void Rewrite(List<Node> nodes, bool top)
        {
            foreach (var n in nodes) if (n.IsGroup) Rewrite(n.Kids, false);
            // TOP n [PERCENT]
            for (int i = 0; i < nodes.Count; i++)
            {
                if (nodes[i].IsGroup || !nodes[i].Tok.Is("TOP") || i == 0) continue;
                int s = i - 1; if (!nodes[s].IsGroup && (nodes[s].Tok.Is("DISTINCT") || nodes[s].Tok.Is("ALL"))) s--;
                if (s < 0 || nodes[s].IsGroup || !nodes[s].Tok.Is("SELECT") || i + 1 >= nodes.Count) continue;
                Node count = nodes[i + 1]; int remove = 2;
                // TOP n PERCENT is removed with no LIMIT put in its place, so every row comes
                // back, unlike SQL Server, which returns that percentage of the rows. WITH TIES is
                // dropped too, so rows tied with the last one on the ORDER BY are cut at n, unlike
                // SQL Server, which keeps them.
                bool percent = i + 2 < nodes.Count && !nodes[i + 2].IsGroup && nodes[i + 2].Tok.Is("PERCENT");
                if (percent) remove++;
                if (i + remove + 1 < nodes.Count && !nodes[i + remove].IsGroup && nodes[i + remove].Tok.Is("WITH") && nodes[i + remove + 1].Tok != null && nodes[i + remove + 1].Tok.Is("TIES")) remove += 2;
                nodes.RemoveRange(i, remove);
                if (!percent) { nodes.Add(new Node { Tok = Raw("LIMIT") }); nodes.Add(count); }
            }
            // string concatenation
            int start = 0;
            for (int i = 0; i <= nodes.Count; i++)
            {
                if (i < nodes.Count && !IsDelimiter(nodes[i])) continue;
                i = Concat(nodes, start, i);
                start = i + 1;
            }
        }

        // Rewrites nodes[start..end) when it is a + chain with a text operand; returns the new end.
        int Concat(List<Node> nodes, int start, int end)
        {
            var ops = new List<List<Node>>(); var cur = new List<Node>();
            for (int i = start; i < end; i++)
            {
                Node n = nodes[i];
                if (!n.IsGroup && n.Tok.IsOp("+") && cur.Count > 0 && !(cur[cur.Count - 1].Tok != null && cur[cur.Count - 1].Tok.Kind == TokKind.Op && cur[cur.Count - 1].Tok.Text != ")"))
                { ops.Add(cur); cur = new List<Node>(); }
                else cur.Add(n);
            }
            ops.Add(cur);
            if (ops.Count < 2) return end;
            var kinds = ops.Select(Kind).ToList();
            if (kinds.All(k => k == 'N')) return end;
            var repl = new List<Node>();
            if (kinds.Contains('T') && !kinds.Contains('N'))
            {
                for (int k = 0; k < ops.Count; k++)
                {
                    if (k > 0) repl.Add(new Node { Tok = Op("||") });
                    if (ops[k].Count == 1) repl.Add(ops[k][0]); else repl.Add(new Node { Kids = ops[k] });
                }
            }
            else
            {
                // not known at translation: tsql_add adds numbers and joins strings, by the values' types
                Node acc = ops[0].Count == 1 ? ops[0][0] : new Node { Kids = ops[0] };
                for (int k = 1; k < ops.Count; k++)
                {
                    var args = new List<Node> { acc, new Node { Tok = Op(",") } }; args.AddRange(ops[k]);
                    acc = new Node { Func = "tsql_add", Kids = args };
                }
                repl.Add(acc);
            }
            nodes.RemoveRange(start, end - start); nodes.InsertRange(start, repl);
            return start + repl.Count;
        }

        char Kind(List<Node> op)
        {
            if (IsText(op)) return 'T';
            if (op.Count == 1 && !op[0].IsGroup)
            {
                Tok t = op[0].Tok;
                if (t.Kind == TokKind.Num) return 'N';
                if (t.Kind == TokKind.Var) return ctx.VariableKind(t.Text);
                if (t.IsName) return ctx.ColumnKind(t.Text);
            }
            if (op.Count == 3 && op[1].Tok != null && op[1].Tok.IsOp(".") && op[2].Tok != null && op[2].Tok.IsName) return ctx.ColumnKind(op[2].Tok.Text);
            if (op.Count == 1 && op[0].IsGroup && !op[0].IsCase && op[0].Func != null)
            {
                string f = op[0].Func.ToLowerInvariant();
                if (f == "count" || f == "tsql_len" || f == "tsql_charindex" || f == "tsql_datediff" || f == "tsql_datepart" || f == "tsql_year" || f == "tsql_month" || f == "tsql_day" || f == "abs" || f == "length") return 'N';
            }
            if (op.All(n => !n.IsGroup && (n.Tok.Kind == TokKind.Num || (n.Tok.Kind == TokKind.Op && "*/%-".Contains(n.Tok.Text))))) return 'N';
            return '?';
        }

        bool IsText(List<Node> op)
        {
            if (op.Count == 0) return false;
            Node last = op[op.Count - 1];
            if (op.Count == 1 && !last.IsGroup)
            {
                Tok t = last.Tok;
                if (t.Kind == TokKind.Str) return true;
                if (t.Kind == TokKind.Var) return ctx.VariableKind(t.Text) == 'T';
            }
            if (!last.IsGroup && last.Tok.IsName && (op.Count == 1 || (op.Count >= 3 && op[op.Count - 2].Tok != null && op[op.Count - 2].Tok.IsOp("."))))
                return ctx.ColumnKind(last.Tok.Text) == 'T';
            if (op.Count == 1 && last.IsGroup)
            {
                if (last.IsCase)
                {
                    for (int i = 0; i < last.Kids.Count; i++)
                        if (last.Kids[i].Tok != null && (last.Kids[i].Tok.Is("THEN") || last.Kids[i].Tok.Is("ELSE")))
                        {
                            var branch = new List<Node>();
                            for (int j = i + 1; j < last.Kids.Count && !IsDelimiter(last.Kids[j]); j++) branch.Add(last.Kids[j]);
                            if (IsText(branch)) return true;
                        }
                    return false;
                }
                if (last.Func == null) return last.Kids.Any(n => n.Tok != null && n.Tok.IsOp("||")) || IsText(last.Kids);
                if (TextFunctions.Contains(last.Func)) return true;
                if (last.Func == "tsql_convert") return last.Kids.Count > 0 && last.Kids[0].Tok != null && last.Kids[0].Tok.Text.Contains("char");
                if (string.Equals(last.Func, "ifnull", StringComparison.OrdinalIgnoreCase) || string.Equals(last.Func, "coalesce", StringComparison.OrdinalIgnoreCase) || string.Equals(last.Func, "tsql_nz", StringComparison.OrdinalIgnoreCase) || string.Equals(last.Func, "iif", StringComparison.OrdinalIgnoreCase) || string.Equals(last.Func, "min", StringComparison.OrdinalIgnoreCase) || string.Equals(last.Func, "max", StringComparison.OrdinalIgnoreCase))
                {
                    var arg = new List<Node>();
                    foreach (var n in last.Kids.Concat(new[] { new Node { Tok = Op(",") } }))
                    {
                        if (n.Tok != null && n.Tok.IsOp(",")) { if (IsText(arg)) return true; arg = new List<Node>(); }
                        else arg.Add(n);
                    }
                }
            }
            return false;
        }

        static void Emit(List<Node> nodes, StringBuilder sb)
        {
            foreach (var n in nodes)
            {
                if (n.IsCase) { sb.Append(" CASE"); Emit(n.Kids, sb); sb.Append(" END"); continue; }
                if (n.IsGroup)
                {
                    if (n.Func != null) sb.Append(' ').Append(n.Func);
                    sb.Append(" ("); Emit(n.Kids, sb); sb.Append(')'); continue;
                }
                Tok t = n.Tok;
                bool glue = t.IsOp(".") || (sb.Length > 0 && sb[sb.Length - 1] == '.');
                if (!glue) sb.Append(' ');
                switch (t.Kind)
                {
                    case TokKind.Quoted: sb.Append('"').Append(t.Text.Replace("\"", "\"\"")).Append('"'); break;
                    case TokKind.Str: sb.Append('\'').Append(t.Text.Replace("'", "''")).Append('\''); break;
                    case TokKind.Hex: sb.Append("X'").Append(t.Text.Length % 2 == 1 ? "0" + t.Text : t.Text).Append('\''); break;
                    default:
                        if (t.Kind == TokKind.Word && glue && !t.IsOp(".") && t.Text != "*") sb.Append('"').Append(t.Text).Append('"');
                        else sb.Append(t.Text);
                        break;
                }
            }
        }
    }
}
