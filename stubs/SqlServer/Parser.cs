// Stand-in for Microsoft SQL Server: groups a batch's tokens into statements and control flow
// (BEGIN ... END blocks, IF / ELSE, WHILE, TRY / CATCH); T-SQL needs no semicolons between them.
using System;
using System.Collections.Generic;

namespace SqlServer
{
    public class Stmt
    {
        public string Kind;          // "simple", "block", "if", "while", "try"
        public List<Tok> Tokens;     // simple: the statement; if/while: the condition
        public List<Stmt> Body;      // block / try
        public List<Stmt> Catch;
        public Stmt Then, Else;
        public string Source;        // the batch text (CREATE PROCEDURE keeps its own text)
    }

    public class Parser
    {
        static readonly HashSet<string> Starts = new HashSet<string>(StringComparer.OrdinalIgnoreCase)
        { "SELECT", "INSERT", "UPDATE", "DELETE", "CREATE", "ALTER", "DROP", "IF", "ELSE", "BEGIN", "END", "DECLARE", "SET", "EXEC", "EXECUTE",
          "RETURN", "PRINT", "USE", "COMMIT", "ROLLBACK", "TRUNCATE", "WHILE", "RAISERROR", "GRANT", "SAVE", "BREAK", "CONTINUE", "THROW", "DENY", "REVOKE", "BACKUP", "RESTORE", "OPEN", "FETCH", "CLOSE", "DEALLOCATE" };

        readonly List<Tok> t; readonly string src; int i;

        public Parser(string source) { src = source; t = Lexer.Lex(source); }

        public List<Stmt> ParseAll()
        {
            var list = new List<Stmt>();
            while (i < t.Count)
            {
                if (t[i].IsOp(";")) { i++; continue; }
                list.Add(Statement());
            }
            return list;
        }

        Stmt Statement()
        {
            while (i < t.Count && t[i].IsOp(";")) i++;
            if (i >= t.Count) return new Stmt { Kind = "block", Body = new List<Stmt>() };
            Tok k = t[i];
            if (k.Is("BEGIN") && i + 1 < t.Count && (t[i + 1].Is("TRY")))
            {
                i += 2; var body = Until("TRY");
                var s = new Stmt { Kind = "try", Body = body, Catch = new List<Stmt>() };
                // A BEGIN TRY block with no BEGIN CATCH after it gets an empty catch list in this
                // stub, where SQL Server rejects the batch as a syntax error.
                if (i + 1 < t.Count && t[i].Is("BEGIN") && t[i + 1].Is("CATCH")) { i += 2; s.Catch = Until("CATCH"); }
                return s;
            }
            if (k.Is("BEGIN") && !(i + 1 < t.Count && (t[i + 1].Is("TRAN") || t[i + 1].Is("TRANSACTION") || t[i + 1].Is("DISTRIBUTED"))))
            {
                i++; return new Stmt { Kind = "block", Body = Until(null) };
            }
            if (k.Is("IF") || k.Is("WHILE"))
            {
                i++; var cond = new List<Tok>(); int d = 0;
                while (i < t.Count)
                {
                    if (t[i].IsOp("(")) d++; else if (t[i].IsOp(")")) d--;
                    else if (d == 0 && t[i].Kind == TokKind.Word && Starts.Contains(t[i].Text) && cond.Count > 0) break;
                    cond.Add(t[i++]);
                }
                var s = new Stmt { Kind = k.Is("IF") ? "if" : "while", Tokens = cond, Then = Statement() };
                while (i < t.Count && t[i].IsOp(";")) i++;
                if (s.Kind == "if" && i < t.Count && t[i].Is("ELSE")) { i++; s.Else = Statement(); }
                return s;
            }
            return Simple();
        }

        // Statements up to END [TRY|CATCH].
        List<Stmt> Until(string what)
        {
            var list = new List<Stmt>();
            while (i < t.Count)
            {
                if (t[i].IsOp(";")) { i++; continue; }
                if (t[i].Is("END") && (what == null || (i + 1 < t.Count && t[i + 1].Is(what)))) { i += what == null ? 1 : 2; return list; }
                list.Add(Statement());
            }
            // Running out of tokens before the matching END returns what was read so far, while
            // SQL Server reports a syntax error for an unclosed BEGIN block.
            return list;
        }

        Stmt Simple()
        {
            int start = i; var toks = new List<Tok>();
            Tok first = t[i];
            if ((first.Is("CREATE") || first.Is("ALTER")) && i + 1 < t.Count &&
                (t[i + 1].Is("PROC") || t[i + 1].Is("PROCEDURE") || t[i + 1].Is("FUNCTION") || t[i + 1].Is("TRIGGER") || t[i + 1].Is("VIEW")))
            {
                toks.AddRange(t.GetRange(i, t.Count - i)); i = t.Count;
                return new Stmt { Kind = "simple", Tokens = toks, Source = src.Substring(first.Pos) };
            }
            int depth = 0, caseDepth = 0; bool sawSet = false, sawSelect = false;
            toks.Add(t[i++]);
            if (first.Is("SELECT")) sawSelect = true;
            while (i < t.Count)
            {
                Tok k = t[i];
                if (k.IsOp("(")) depth++;
                else if (k.IsOp(")")) depth--;
                else if (k.IsOp(";") && depth == 0) break;
                else if (k.Is("CASE")) caseDepth++;
                else if (k.Is("END") && caseDepth > 0) caseDepth--;
                else if (depth == 0 && caseDepth == 0 && k.Kind == TokKind.Word && Starts.Contains(k.Text) && !Continues(first, k, toks[toks.Count - 1], i + 1 < t.Count ? t[i + 1] : null, sawSet, sawSelect))
                    break;
                if (depth == 0 && k.Is("SET")) sawSet = true;
                if (depth == 0 && (k.Is("SELECT") || k.Is("VALUES"))) sawSelect = true;
                toks.Add(k); i++;
            }
            return new Stmt { Kind = "simple", Tokens = toks, Source = src };
        }

        static bool Continues(Tok first, Tok k, Tok prev, Tok next, bool sawSet, bool sawSelect)
        {
            if ((prev.Is("ON") || prev.Is("FOR")) && (k.Is("DELETE") || k.Is("UPDATE") || k.Is("INSERT"))) return true;
            if (prev.Is("FOR") && k.Is("SELECT")) return true;
            if (k.Is("SELECT"))
                return prev.Is("UNION") || prev.Is("ALL") || prev.Is("EXCEPT") || prev.Is("INTERSECT") || prev.Is("AS")
                    || ((first.Is("INSERT") || first.Is("WITH")) && !sawSelect);
            if (k.Is("SET")) return first.Is("UPDATE") && !sawSet;
            if (k.Is("DROP") || k.Is("ALTER")) return first.Is("ALTER") && next != null && (next.Is("CONSTRAINT") || next.Is("COLUMN"));
            if (k.Is("EXEC") || k.Is("EXECUTE")) return first.Is("INSERT") && !sawSelect;
            return false;
        }
    }
}
