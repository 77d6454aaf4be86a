// Stand-in for Microsoft SQL Server: splits T-SQL (and the Jet spellings the program uses)
// into tokens for the statement parser and the translator.
using System;
using System.Collections.Generic;
using System.Text;

namespace SqlServer
{
    public enum TokKind { Word, Quoted, Str, Num, Var, SysVar, Op, Date, Hex }

    public class Tok
    {
        public TokKind Kind;
        public string Text;   // words: as written; Quoted/Str/Date: the inner value; others: as written
        public int Pos, End;  // place in the source text

        public Tok(TokKind kind, string text) { Kind = kind; Text = text; }
        public string Upper { get { return Kind == TokKind.Word ? Text.ToUpperInvariant() : null; } }
        public bool Is(string word) { return Kind == TokKind.Word && string.Equals(Text, word, StringComparison.OrdinalIgnoreCase); }
        public bool IsOp(string op) { return Kind == TokKind.Op && Text == op; }
        public bool IsName { get { return Kind == TokKind.Word || Kind == TokKind.Quoted; } }
        public override string ToString() { return Text; }
    }

    public static class Lexer
    {
        public static List<Tok> Lex(string s)
        {
            var list = new List<Tok>(); int i = 0, n = s.Length, calls = 0;
            while (i < n)
            {
                char c = s[i];
                if (char.IsWhiteSpace(c)) { i++; continue; }
                if (c == '-' && i + 1 < n && s[i + 1] == '-') { while (i < n && s[i] != '\n') i++; continue; }
                if (c == '/' && i + 1 < n && s[i + 1] == '*') { int e = s.IndexOf("*/", i + 2); i = e < 0 ? n : e + 2; continue; }
                int start = i; Tok t;
                // A bracketed name ends at its first ] and a double-quoted name at its next ", so
                // the doubled ]] and "" that SQL Server reads as one character inside a name end
                // the name early in this stub.
                if ((c == 'N' || c == 'n') && i + 1 < n && s[i + 1] == '\'') { i++; t = ReadString(s, ref i); }
                else if (c == '\'') t = ReadString(s, ref i);
                // Jet's call spelling Name[arg, ...] (no blank before the bracket, arguments not a plain
                // name, unlike the alias in NULL[Name]): Name(arg, ...)
                else if (c == '[' && list.Count > 0 && list[list.Count - 1].Kind == TokKind.Word && list[list.Count - 1].End == i && IsCall(s, i)) { t = new Tok(TokKind.Op, "("); i++; calls++; }
                else if (c == ']' && calls > 0) { t = new Tok(TokKind.Op, ")"); i++; calls--; }
                else if (c == '[') { int e = s.IndexOf(']', i); if (e < 0) e = n - 1; t = new Tok(TokKind.Quoted, s.Substring(i + 1, e - i - 1)); i = e + 1; }
                else if (c == '"') { int e = s.IndexOf('"', i + 1); if (e < 0) e = n - 1; t = new Tok(TokKind.Quoted, s.Substring(i + 1, e - i - 1)); i = e + 1; }
                else if (c == '0' && i + 1 < n && (s[i + 1] == 'x' || s[i + 1] == 'X')) { i += 2; while (i < n && Uri.IsHexDigit(s[i])) i++; t = new Tok(TokKind.Hex, s.Substring(start + 2, i - start - 2)); }
                else if (char.IsDigit(c) || (c == '.' && i + 1 < n && char.IsDigit(s[i + 1])))
                {
                    while (i < n && (char.IsDigit(s[i]) || s[i] == '.')) i++;
                    if (i < n && (s[i] == 'e' || s[i] == 'E') && i + 1 < n && (char.IsDigit(s[i + 1]) || s[i + 1] == '-' || s[i + 1] == '+')) { i += 2; while (i < n && char.IsDigit(s[i])) i++; }
                    t = new Tok(TokKind.Num, s.Substring(start, i - start));
                }
                else if (c == '@')
                {
                    bool sys = i + 1 < n && s[i + 1] == '@'; i += sys ? 2 : 1;
                    while (i < n && IsIdent(s[i])) i++;
                    t = new Tok(sys ? TokKind.SysVar : TokKind.Var, s.Substring(start, i - start));
                }
                else if (c == '#' && i + 1 < n && char.IsDigit(s[i + 1]) && s.IndexOf('#', i + 1) > 0 && s.IndexOf('#', i + 1) - i < 30)
                {
                    int e = s.IndexOf('#', i + 1); t = new Tok(TokKind.Date, s.Substring(i + 1, e - i - 1)); i = e + 1;
                }
                else if (IsIdent(c) && !char.IsDigit(c))
                {
                    while (i < n && IsIdent(s[i])) i++;
                    t = new Tok(TokKind.Word, s.Substring(start, i - start));
                }
                else
                {
                    string two = i + 1 < n ? s.Substring(i, 2) : "";
                    if (two == "<>" || two == "!=" || two == ">=" || two == "<=" || two == "||" || two == "!<" || two == "!>" || two == "+=" || two == "-=") { t = new Tok(TokKind.Op, two); i += 2; }
                    else { t = new Tok(TokKind.Op, c.ToString()); i++; }
                }
                t.Pos = start; t.End = i; list.Add(t);
            }
            return list;
        }

        static bool IsCall(string s, int open)
        {
            int e = s.IndexOf(']', open);
            return e > 0 && s.IndexOfAny(new[] { ',', '[', '(', '\'' }, open + 1, e - open - 1) >= 0;
        }

        static bool IsIdent(char c) { return char.IsLetterOrDigit(c) || c == '_' || c == '#' || c == '$'; }

        static Tok ReadString(string s, ref int i)
        {
            var sb = new StringBuilder(); i++;
            while (i < s.Length)
            {
                if (s[i] == '\'') { if (i + 1 < s.Length && s[i + 1] == '\'') { sb.Append('\''); i += 2; continue; } i++; break; }
                sb.Append(s[i++]);
            }
            return new Tok(TokKind.Str, sb.ToString());
        }
    }
}
