// Stand-in for Microsoft SQL Server: rewrites CREATE TABLE / ALTER TABLE / CREATE INDEX for
// SQLite: IDENTITY columns become INTEGER PRIMARY KEY AUTOINCREMENT, text columns compare
// without case (as SQL Server's default collation does), storage options are dropped.
using System;
using System.Collections.Generic;
using System.Linq;

namespace SqlServer
{
    public static class Schema
    {
        static Tok Raw(string s) { return Translator.Raw(s); }

        static readonly HashSet<string> Dropped = new HashSet<string>(StringComparer.OrdinalIgnoreCase)
        { "CLUSTERED", "NONCLUSTERED", "ROWGUIDCOL", "SPARSE", "FILESTREAM" };

        static List<List<Tok>> Items(List<Tok> t, int from, int to)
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

        static int Close(List<Tok> t, int open)
        {
            int d = 0;
            for (int i = open; i < t.Count; i++) { if (t[i].IsOp("(")) d++; else if (t[i].IsOp(")") && --d == 0) return i; }
            return t.Count - 1;
        }

        // Drops WITH (...) option lists, ON [PRIMARY] and the words SQLite does not know.
        static List<Tok> Clean(List<Tok> t)
        {
            var o = new List<Tok>();
            for (int i = 0; i < t.Count; i++)
            {
                if (Dropped.Contains(t[i].Text) && t[i].Kind == TokKind.Word) continue;
                if (t[i].Is("NOT") && i + 2 < t.Count && t[i + 1].Is("FOR") && t[i + 2].Is("REPLICATION")) { i += 2; continue; }
                if (t[i].Is("WITH") && i + 1 < t.Count && t[i + 1].IsOp("(")) { i = Close(t, i + 1); continue; }
                if (t[i].Is("ON") && i + 1 < t.Count && (t[i + 1].Is("PRIMARY") || (t[i + 1].Kind == TokKind.Quoted && t[i + 1].Text.Equals("PRIMARY", StringComparison.OrdinalIgnoreCase)))) { i++; continue; }
                if (t[i].Is("ASC") || t[i].Is("DESC")) { if (o.Count > 0 && o.Last().IsName) { } }
                o.Add(t[i]);
            }
            return o;
        }

        static bool IsTextType(string type)
        {
            type = type.ToLowerInvariant();
            return type.Contains("char") || type.Contains("text") || type == "sysname";
        }

        static List<Tok> Column(List<Tok> c, bool identity)
        {
            var o = new List<Tok> { c[0] };
            if (c.Count == 1) return o;
            int i = 1;
            Tok type = c[i++];
            if (type.Is("AS"))   // a computed column: name AS (expression)
            {
                // AS CAST(expression AS type) gives the column its type: SQLite's "type AS (expression)"
                int k = 2;
                while (k < c.Count && c[k].IsOp("(")) k++;
                if (k + 1 < c.Count && c[k].Is("CAST") && c[k + 1].IsOp("("))
                {
                    int close = Close(c, k + 1), d = 0, asAt = -1;
                    for (int j = k + 2; j < close; j++)
                    {
                        if (c[j].IsOp("(")) d++; else if (c[j].IsOp(")")) d--;
                        else if (d == 0 && c[j].Is("AS")) asAt = j;
                    }
                    if (asAt > 0)
                    {
                        var castType = c.GetRange(asAt + 1, close - asAt - 1);
                        o.AddRange(castType);
                        if (IsTextType(castType[0].Text)) o.Add(Raw("COLLATE NOCASE"));
                        o.Add(Raw("AS")); o.Add(c[k + 1]); o.AddRange(c.GetRange(k + 2, asAt - k - 2)); o.Add(c[close]);
                        return o;
                    }
                }
                o.AddRange(c.Skip(1)); return o;
            }
            var typeToks = new List<Tok> { type };
            if (i < c.Count && c[i].IsOp("(")) { int e = Close(c, i); if (!c[i + 1].Is("MAX")) typeToks.AddRange(c.GetRange(i, e - i + 1)); i = e + 1; }
            if (identity) { o.Add(Raw("INTEGER PRIMARY KEY AUTOINCREMENT")); }
            else if (type.Is("timestamp") || type.Is("rowversion")) o.Add(Raw("BLOB"));
            else
            {
                o.AddRange(typeToks);
                // Every text column gets SQLite's NOCASE collation, which folds only ASCII
                // letters, so unlike SQL Server's default case-insensitive collation, non-ASCII
                // letters still compare by case here.
                if (IsTextType(type.Text) && !c.Any(x => x.Is("COLLATE"))) o.Add(Raw("COLLATE NOCASE"));
            }
            for (; i < c.Count; i++)
            {
                // IDENTITY(seed, increment) is dropped, so numbering follows SQLite's
                // AUTOINCREMENT from 1 by 1 rather than the seed and step SQL Server would use.
                if (c[i].Is("IDENTITY")) { if (i + 1 < c.Count && c[i + 1].IsOp("(")) i = Close(c, i + 1); continue; }
                if (identity && c[i].Is("CONSTRAINT") && i + 3 < c.Count && c[i + 2].Is("PRIMARY")) { i += 3; continue; }
                if (identity && c[i].Is("PRIMARY") && i + 1 < c.Count && c[i + 1].Is("KEY")) { i++; continue; }
                o.Add(c[i]);
            }
            return o;
        }

        public static List<Tok> CreateTable(List<Tok> t)
        {
            t = Clean(t);
            int open = t.FindIndex(x => x.IsOp("("));
            if (open < 0) return t;
            int close = Close(t, open);
            var items = Items(t, open + 1, close);
            string identity = null;
            foreach (var it in items)
                if (it.Count > 1 && it.Any(x => x.Is("IDENTITY")) && !it[0].Is("CONSTRAINT")) identity = it[0].Text;
            var o = new List<Tok>();
            o.Add(t[0]);
            // Names starting with # become TEMP tables, and ## names do too, so those are private
            // to one connection here rather than shared across sessions as in SQL Server.
            if (t[2].Kind == TokKind.Word && t[2].Text.StartsWith("#")) o.Add(Raw("TEMP"));
            o.AddRange(t.GetRange(1, open - 1));
            o.Add(Translator.Op("("));
            bool first = true;
            foreach (var it in items)
            {
                var item = it;
                if (item.Count == 0) continue;
                Tok h = item[0];
                bool constraint = h.Is("CONSTRAINT") || h.Is("PRIMARY") || h.Is("UNIQUE") || h.Is("FOREIGN") || h.Is("CHECK") || h.Is("INDEX");
                if (constraint)
                {
                    int pk = item.FindIndex(x => x.Is("PRIMARY"));
                    if (identity != null && pk >= 0)
                    {
                        var cols = item.Skip(pk + 2).Where(x => x.IsName && !x.Is("ASC") && !x.Is("DESC")).ToList();
                        if (cols.Count == 1 && cols[0].Text.Equals(identity, StringComparison.OrdinalIgnoreCase)) continue;
                        // Where SQL Server lets an IDENTITY column sit beside a different primary
                        // key, this stub makes the identity column the key and keeps the declared
                        // primary key only as UNIQUE.
                        item = item.Take(pk).Concat(new[] { Raw("UNIQUE") }).Concat(item.Skip(pk + 2)).ToList();
                    }
                    // An inline INDEX definition is dropped with no index created, where SQL
                    // Server builds it with the table.
                    if (h.Is("INDEX")) continue;
                }
                else
                {
                    bool isId = identity != null && h.Text.Equals(identity, StringComparison.OrdinalIgnoreCase);
                    item = Column(item, isId);
                    if (!isId && identity != null)
                    {
                        int pk = item.FindIndex(x => x.Is("PRIMARY"));
                        if (pk > 0 && pk + 1 < item.Count && item[pk + 1].Is("KEY")) { item.RemoveAt(pk + 1); item[pk] = Raw("UNIQUE"); }
                    }
                }
                if (!first) o.Add(Translator.Op(","));
                o.AddRange(item); first = false;
            }
            o.Add(Translator.Op(")"));
            return o;
        }

        public static List<List<Tok>> AlterTable(List<Tok> t)
        {
            t = Clean(t);
            var result = new List<List<Tok>>();
            int i = 3; while (i < t.Count && t[i].IsOp(".")) i += 2;
            var head = t.GetRange(0, i);
            // ALTER TABLE x [WITH CHECK|NOCHECK] ADD CONSTRAINT ..., ALTER COLUMN, DROP CONSTRAINT: SQLite keeps no such things.
            if (i < t.Count && t[i].Is("WITH")) i += 2;
            if (i >= t.Count) return result;
            if (t[i].Is("ADD"))
            {
                foreach (var item in Items(t, i + 1, t.Count))
                {
                    // a PRIMARY KEY or UNIQUE constraint becomes a unique index of the constraint's name
                    int key = item.FindIndex(x => x.Is("PRIMARY") || x.Is("UNIQUE")), open = item.FindIndex(x => x.IsOp("("));
                    if (key >= 0 && open > key && (item[0].Is("CONSTRAINT") || key == 0))
                    {
                        var ix = new List<Tok> { Raw("CREATE UNIQUE INDEX IF NOT EXISTS"), item[0].Is("CONSTRAINT") ? item[1] : new Tok(TokKind.Quoted, "PK_" + head[2].Text), Raw("ON") };
                        ix.AddRange(head.Skip(2)); ix.AddRange(item.Skip(open).Take(Close(item, open) - open + 1));
                        result.Add(ix); continue;
                    }
                    // CHECK, FOREIGN KEY and other constraints added here produce no statement,
                    // and neither does ALTER COLUMN, all of which SQL Server would apply.
                    if (item.Count < 2 || item[0].Is("CONSTRAINT") || item[0].Is("PRIMARY") || item[0].Is("FOREIGN") || item[0].Is("UNIQUE") || item[0].Is("CHECK")) continue;
                    var col = Column(item, false).Where((x, k) => true).ToList();
                    int pk = col.FindIndex(x => x.Is("PRIMARY") || x.Is("UNIQUE")); if (pk > 0) col = col.Take(pk).ToList();
                    var q = new List<Tok>(head); q.Add(Raw("ADD COLUMN")); q.AddRange(col);
                    result.Add(q);
                }
            }
            else if (t[i].Is("DROP") && i + 2 < t.Count && t[i + 1].Is("CONSTRAINT"))
                result.Add(new List<Tok> { Raw("DROP INDEX IF EXISTS"), t[i + 2] });
            else if (t[i].Is("DROP") && i + 1 < t.Count && t[i + 1].Is("COLUMN"))
            {
                foreach (var item in Items(t, i + 2, t.Count))
                {
                    var q = new List<Tok>(head); q.Add(Raw("DROP COLUMN")); q.AddRange(item); result.Add(q);
                }
            }
            return result;
        }

        static readonly HashSet<string> JoinWords = new HashSet<string>(StringComparer.OrdinalIgnoreCase) { "INNER", "LEFT", "RIGHT", "FULL", "CROSS", "JOIN", "OUTER" };

        // T-SQL's UPDATE t SET a.x = ... FROM t a JOIN s ON cond WHERE w becomes SQLite's
        // UPDATE t AS a SET x = ... FROM s WHERE (cond) AND (w): the target leaves the FROM list.
        public static List<Tok> UpdateFrom(List<Tok> t)
        {
            int set = -1, from = -1, where = -1, d = 0;
            for (int i = 0; i < t.Count; i++)
            {
                if (t[i].IsOp("(")) d++; else if (t[i].IsOp(")")) d--;
                else if (d == 0 && set < 0 && t[i].Is("SET")) set = i;
                else if (d == 0 && set > 0 && from < 0 && t[i].Is("FROM")) from = i;
                else if (d == 0 && from > 0 && where < 0 && t[i].Is("WHERE")) where = i;
            }
            if (set < 2 || from < 0) return t;
            if (where < 0) where = t.Count;
            string target = t[set - 1].Text;
            // first table of the FROM list: name[.name...] [AS] [alias]
            int k = from + 1; while (k + 2 < where && t[k + 1].IsOp(".")) k += 2;
            if (k >= where) return t;
            string table = t[k].Text; int after = k + 1; string alias = null;
            if (after < where && t[after].Is("AS")) after++;
            if (after < where && t[after].IsName && !JoinWords.Contains(t[after].Text) && !t[after].Is("ON")) alias = t[after++].Text;
            if (!target.Equals(table, StringComparison.OrdinalIgnoreCase) && !target.Equals(alias ?? "", StringComparison.OrdinalIgnoreCase)) return t;
            var o = new List<Tok> { t[0] };
            o.AddRange(t.GetRange(from + 1, k - from));
            if (alias != null) { o.Add(Raw("AS")); o.Add(new Tok(TokKind.Quoted, alias)); }
            o.Add(t[set]);
            foreach (var item in Items(t, set + 1, from))
            {
                if (o.Count > 0 && !o[o.Count - 1].Is("SET")) o.Add(Translator.Op(","));
                o.AddRange(item.Count > 3 && item[1].IsOp(".") && item[0].IsName ? item.Skip(2) : item);
            }
            var rest = t.GetRange(after, where - after); var cond = new List<Tok>();
            if (rest.Count > 0 && rest[0].IsOp(",")) rest.RemoveAt(0);
            else if (rest.Count > 0)
            {
                int j = 0; while (j < rest.Count && JoinWords.Contains(rest[j].Text) && rest[j].Kind == TokKind.Word) j++;
                int on = -1, dd = 0, next = rest.Count;
                for (int m = j; m < rest.Count; m++)
                {
                    if (rest[m].IsOp("(")) dd++; else if (rest[m].IsOp(")")) dd--;
                    else if (dd == 0 && on < 0 && rest[m].Is("ON")) on = m;
                    else if (dd == 0 && on > 0 && JoinWords.Contains(rest[m].Text) && rest[m].Kind == TokKind.Word) { next = m; break; }
                }
                if (on > 0) { cond = rest.GetRange(on + 1, next - on - 1); rest = rest.GetRange(j, on - j).Concat(rest.Skip(next)).ToList(); }
                else rest = rest.Skip(j).ToList();
            }
            if (rest.Count > 0) { o.Add(Raw("FROM")); o.AddRange(rest); }
            var w = t.Skip(where + 1).ToList();
            if (cond.Count > 0 || w.Count > 0)
            {
                o.Add(Raw("WHERE"));
                if (cond.Count > 0) { o.Add(Translator.Op("(")); o.AddRange(cond); o.Add(Translator.Op(")")); }
                if (cond.Count > 0 && w.Count > 0) o.Add(Raw("AND"));
                if (w.Count > 0) { o.Add(Translator.Op("(")); o.AddRange(w); o.Add(Translator.Op(")")); }
            }
            return o;
        }

        public static List<Tok> CreateIndex(List<Tok> t)
        {
            t = Clean(t);
            int open = t.FindIndex(x => x.IsOp("("));
            if (open < 0) return t;
            int close = Close(t, open);
            // Everything after the column list, such as INCLUDE columns and a filtered index's
            // WHERE clause, is dropped in this stub.
            return t.Take(close + 1).ToList();
        }
    }
}
