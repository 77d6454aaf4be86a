// Stand-in for Microsoft SQL Server: the T-SQL (and Jet) built-in functions that SQLite lacks or
// spells differently, registered on every SQLite connection, and the value conversions they share.
using System;
using System.Globalization;
using System.Text;
using Microsoft.Data.Sqlite;

namespace SqlServer
{
    public static class Functions
    {
        static readonly CultureInfo Inv = CultureInfo.InvariantCulture;
        public const string DateFormat = "yyyy-MM-dd HH:mm:ss.fff";

        public static string Canonical(DateTime d) { return d.ToString(DateFormat, Inv); }
        public static string Canonical(DateTime? d) { return d.HasValue ? Canonical(d.Value) : null; }

        static readonly string[] Formats = { DateFormat, "yyyy-MM-dd HH:mm:ss", "yyyy-MM-dd HH:mm", "yyyy-MM-dd", "yyyy-MM-ddTHH:mm:ss", "yyyy-MM-ddTHH:mm:ss.fff",
            "yyyyMMdd", "yyyy/MM/dd", "yyyy/MM/dd HH:mm:ss", "HH:mm:ss", "HH:mm", "dd-MMM-yyyy", "d-MMM-yyyy", "dd-MMM-yy", "dd MMM yyyy", "d MMM yyyy", "MMM d yyyy", "MMM dd yyyy",
            "MMM d yyyy h:mmtt", "dd-MMM-yyyy HH:mm:ss", "dd MMM yyyy HH:mm:ss", "yyyy-MM-dd HH:mm:ss.FFFFFFF" };
        static readonly string[] UsFormats = { "M/d/yyyy", "M/d/yyyy H:mm:ss", "M/d/yyyy h:mm:ss tt", "M/d/yyyy H:mm", "M/d/yyyy h:mm tt", "M/d/yy", "M-d-yyyy", "M.d.yyyy" };
        static readonly string[] DmyFormats = { "d/M/yyyy", "d/M/yyyy H:mm:ss", "d/M/yyyy h:mm:ss tt", "d/M/yy", "d-M-yyyy", "d.M.yyyy", "d-M-yy" };

        // Parses a date the way SQL Server reads a literal (month first for n/n/n, as with us_english).
        public static DateTime? ParseDate(string s, bool dmyFirst)
        {
            if (s == null) return null;
            s = s.Trim(); DateTime d;
            if (DateTime.TryParseExact(s, Formats, Inv, DateTimeStyles.AllowWhiteSpaces, out d)) return d;
            if (DateTime.TryParseExact(s, dmyFirst ? DmyFormats : UsFormats, Inv, DateTimeStyles.AllowWhiteSpaces, out d)) return d;
            if (DateTime.TryParseExact(s, dmyFirst ? UsFormats : DmyFormats, Inv, DateTimeStyles.AllowWhiteSpaces, out d)) return d;
            if (DateTime.TryParse(s, Inv, DateTimeStyles.AllowWhiteSpaces, out d)) return d;
            return null;
        }

        static readonly DateTime Base = new DateTime(1900, 1, 1);

        public static DateTime? ToDate(object v)
        {
            if (v == null || v is DBNull) return null;
            if (v is DateTime) return (DateTime)v;
            if (v is long || v is double) return Base.AddDays(Convert.ToDouble(v));
            return ParseDate(Convert.ToString(v, Inv), false);
        }

        public static double? ToDouble(object v)
        {
            if (v == null || v is DBNull) return null;
            if (v is long || v is double || v is int || v is decimal) return Convert.ToDouble(v);
            double d; return double.TryParse(Convert.ToString(v, Inv).Trim(), NumberStyles.Any, Inv, out d) ? d : 0;
        }

        public static string ToText(object v)
        {
            if (v == null || v is DBNull) return null;
            if (v is double) return ((double)v).ToString("0.##############", Inv);
            if (v is byte[]) return Encoding.UTF8.GetString((byte[])v);
            return Convert.ToString(v, Inv);
        }

        static object Arg(object[] a, int i) { return i < a.Length && !(a[i] is DBNull) ? a[i] : null; }

        public static void Register(SqliteConnection c)
        {
            c.CreateFunction("tsql_getdate", (object[] a) => (object)Canonical(DateTime.Now), false);
            c.CreateFunction("tsql_newid", (object[] a) => (object)Guid.NewGuid().ToString().ToUpperInvariant(), false);
            c.CreateFunction("tsql_len", (object[] a) => { string s = ToText(Arg(a, 0)); return s == null ? null : (object)(long)s.TrimEnd(' ').Length; });
            c.CreateFunction("tsql_charindex", (object[] a) =>
            {
                string f = ToText(Arg(a, 0)), s = ToText(Arg(a, 1)); if (f == null || s == null) return null;
                int start = a.Length > 2 && Arg(a, 2) != null ? Math.Max(1, (int)ToDouble(a[2]).Value) : 1;
                if (start > s.Length) return (object)0L;
                // Matching always ignores case here, whereas SQL Server's CHARINDEX follows the
                // collation of its inputs.
                return (object)(long)(s.IndexOf(f, start - 1, StringComparison.OrdinalIgnoreCase) + 1);
            });
            // A negative length is clamped to zero here, where SQL Server's LEFT raises an error;
            // the RIGHT below does the same.
            c.CreateFunction("tsql_left", (object[] a) => { string s = ToText(Arg(a, 0)); var n = ToDouble(Arg(a, 1)); if (s == null || n == null) return null; return (object)s.Substring(0, Math.Max(0, Math.Min(s.Length, (int)n.Value))); });
            c.CreateFunction("tsql_right", (object[] a) => { string s = ToText(Arg(a, 0)); var n = ToDouble(Arg(a, 1)); if (s == null || n == null) return null; int k = Math.Max(0, Math.Min(s.Length, (int)n.Value)); return (object)s.Substring(s.Length - k); });
            c.CreateFunction("tsql_nz", (object[] a) => Arg(a, 0) ?? (a.Length > 1 ? Arg(a, 1) : (object)""));
            // A negative count gives an empty string here, while SQL Server's SPACE gives NULL.
            c.CreateFunction("tsql_space", (object[] a) => { var n = ToDouble(Arg(a, 0)); return n == null ? null : (object)new string(' ', Math.Max(0, (int)n.Value)); });
            // A negative count gives an empty string here, because the loop never runs, while SQL
            // Server's REPLICATE gives NULL.
            c.CreateFunction("tsql_replicate", (object[] a) => { string s = ToText(Arg(a, 0)); var n = ToDouble(Arg(a, 1)); if (s == null || n == null) return null; var sb = new StringBuilder(); for (int i = 0; i < (int)n.Value; i++) sb.Append(s); return (object)sb.ToString(); });
            c.CreateFunction("tsql_reverse", (object[] a) => { string s = ToText(Arg(a, 0)); if (s == null) return null; var ch = s.ToCharArray(); Array.Reverse(ch); return (object)new string(ch); });
            c.CreateFunction("tsql_concat", (object[] a) => { var sb = new StringBuilder(); foreach (var x in a) sb.Append(ToText(x is DBNull ? null : x)); return (object)sb.ToString(); });
            c.CreateFunction("tsql_str", (object[] a) =>
            {
                var d = ToDouble(Arg(a, 0)); if (d == null) return null;
                int len = a.Length > 1 ? (int)ToDouble(a[1]).Value : 10, dec = a.Length > 2 ? (int)ToDouble(a[2]).Value : 0;
                string s = Math.Round(d.Value, dec, MidpointRounding.AwayFromZero).ToString("F" + dec, Inv);
                return (object)(s.Length > len ? new string('*', len) : s.PadLeft(len));
            });
            // Results are always doubles here, while SQL Server's CEILING and FLOOR keep the type
            // of an integer argument.
            c.CreateFunction("tsql_ceiling", (object[] a) => { var d = ToDouble(Arg(a, 0)); return d == null ? null : (object)Math.Ceiling(d.Value); });
            c.CreateFunction("tsql_floor", (object[] a) => { var d = ToDouble(Arg(a, 0)); return d == null ? null : (object)Math.Floor(d.Value); });
            c.CreateFunction("tsql_power", (object[] a) => { var d = ToDouble(Arg(a, 0)); var e = ToDouble(Arg(a, 1)); return d == null || e == null ? null : (object)Math.Pow(d.Value, e.Value); });
            // A negative argument gives NaN here, where SQL Server raises an invalid floating
            // point operation error.
            c.CreateFunction("tsql_sqrt", (object[] a) => { var d = ToDouble(Arg(a, 0)); return d == null ? null : (object)Math.Sqrt(d.Value); });
            c.CreateFunction("tsql_sign", (object[] a) => { var d = ToDouble(Arg(a, 0)); return d == null ? null : (object)(long)Math.Sign(d.Value); });
            c.CreateFunction("tsql_round", (object[] a) =>
            {
                object v = Arg(a, 0); var d = ToDouble(v); if (d == null) return null;
                int n = a.Length > 1 ? (int)ToDouble(a[1]).Value : 0; bool trunc = a.Length > 2 && ToDouble(Arg(a, 2)) != 0;
                double f = Math.Pow(10, n), r = trunc ? Math.Truncate(d.Value * f) / f : Math.Round(d.Value * f, MidpointRounding.AwayFromZero) / f;
                // Only a whole-number value with a non-negative length keeps its integer type, so
                // ROUND(15, -1) comes back as the double 20 (15 * 0.1 = 1.5, rounded to 2, divided
                // by 0.1), where SQL Server keeps int.
                if (v is long && n >= 0) return v;
                return (object)r;
            });
            c.CreateFunction("tsql_isnumeric", (object[] a) => { object v = Arg(a, 0); if (v == null) return (object)0L; if (v is long || v is double) return (object)1L; double d; return (object)(double.TryParse(ToText(v).Trim(), NumberStyles.Any, Inv, out d) && ToText(v).Trim().Length > 0 ? 1L : 0L); });
            c.CreateFunction("tsql_isdate", (object[] a) => { object v = Arg(a, 0); return (object)(v is string && ParseDate((string)v, false) != null ? 1L : 0L); });
            c.CreateFunction("tsql_year", (object[] a) => { var d = ToDate(Arg(a, 0)); return d == null ? null : (object)(long)d.Value.Year; });
            c.CreateFunction("tsql_month", (object[] a) => { var d = ToDate(Arg(a, 0)); return d == null ? null : (object)(long)d.Value.Month; });
            c.CreateFunction("tsql_day", (object[] a) => { var d = ToDate(Arg(a, 0)); return d == null ? null : (object)(long)d.Value.Day; });
            c.CreateFunction("tsql_cdate", (object[] a) => Canonical(ToDate(Arg(a, 0))));
            c.CreateFunction("tsql_cstr", (object[] a) => ToText(Arg(a, 0)));
            c.CreateFunction("tsql_cdbl", (object[] a) => (object)ToDouble(Arg(a, 0)));
            c.CreateFunction("tsql_cint", (object[] a) => { var d = ToDouble(Arg(a, 0)); return d == null ? null : (object)(long)Math.Round(d.Value); });
            c.CreateFunction("tsql_format", (object[] a) => { object v = Arg(a, 0); string f = ToText(Arg(a, 1)); if (v == null) return null; var d = v is string ? null : ToDouble(v); return (object)(d != null ? d.Value.ToString(f, Inv) : ToText(v)); });
            c.CreateFunction("tsql_dateadd", (object[] a) =>
            {
                string part = ToText(Arg(a, 0)); var n = ToDouble(Arg(a, 1)); var d = ToDate(Arg(a, 2)); if (n == null || d == null) return null;
                return (object)Canonical(DateAdd(part, n.Value, d.Value));
            });
            c.CreateFunction("tsql_datediff", (object[] a) =>
            {
                string part = ToText(Arg(a, 0)); var x = ToDate(Arg(a, 1)); var y = ToDate(Arg(a, 2)); if (x == null || y == null) return null;
                return (object)DateDiff(part, x.Value, y.Value);
            });
            c.CreateFunction("tsql_datepart", (object[] a) => { var d = ToDate(Arg(a, 1)); return d == null ? null : (object)DatePart(ToText(a[0]), d.Value); });
            c.CreateFunction("tsql_datename", (object[] a) =>
            {
                var d = ToDate(Arg(a, 1)); if (d == null) return null; string p = Part(ToText(a[0]));
                if (p == "month") return (object)d.Value.ToString("MMMM", Inv);
                if (p == "weekday") return (object)d.Value.DayOfWeek.ToString();
                return (object)DatePart(p, d.Value).ToString(Inv);
            });
            c.CreateFunction("tsql_add", (object[] a) => Add(Arg(a, 0), Arg(a, 1)));
            c.CreateFunction("tsql_convert", (object[] a) => ConvertTo(ToText(a[0]), Arg(a, 1), a.Length > 2 && Arg(a, 2) != null ? (int)ToDouble(a[2]).Value : -1));
        }

        // SQL Server's + on values whose types were not known when the statement was translated.
        static object Add(object x, object y)
        {
            if (x == null || y == null) return null;
            if (x is string && y is string) return (string)x + (string)y;
            if (x is long && y is long) return (long)x + (long)y;
            if (!(x is string) && !(y is string)) return ToDouble(x) + ToDouble(y);
            string s = (string)(x is string ? x : y); object n = x is string ? y : x; double d;
            if (double.TryParse(s.Trim(), NumberStyles.Any, Inv, out d)) return n is long && d == Math.Floor(d) ? (object)((long)d + (long)n) : d + ToDouble(n).Value;
            if (IsStoredDate(s)) return Canonical(ParseDate(s, false).Value.AddDays(ToDouble(n).Value));
            // A string that is neither numeric nor a stored date is joined to the number as text,
            // where SQL Server fails the conversion.
            return ToText(x) + ToText(y);
        }

        static string Part(string p)
        {
            switch ((p ?? "").ToLowerInvariant())
            {
                case "yy": case "yyyy": case "year": return "year";
                case "qq": case "q": case "quarter": return "quarter";
                case "mm": case "m": case "month": return "month";
                case "dy": case "y": case "dayofyear": return "dayofyear";
                case "dd": case "d": case "day": return "day";
                case "wk": case "ww": case "week": return "week";
                case "dw": case "w": case "weekday": return "weekday";
                case "hh": case "h": case "hour": return "hour";
                case "mi": case "n": case "minute": return "minute";
                case "ss": case "s": case "second": return "second";
                case "ms": case "millisecond": return "millisecond";
                default: return p.ToLowerInvariant();
            }
        }

        static DateTime DateAdd(string part, double n, DateTime d)
        {
            int k = (int)n;
            switch (Part(part))
            {
                case "year": return d.AddYears(k);
                case "quarter": return d.AddMonths(3 * k);
                case "month": return d.AddMonths(k);
                case "week": return d.AddDays(7 * k);
                case "hour": return d.AddHours(k);
                case "minute": return d.AddMinutes(k);
                case "second": return d.AddSeconds(k);
                case "millisecond": return d.AddMilliseconds(k);
                default: return d.AddDays(k);
            }
        }

        static long DateDiff(string part, DateTime x, DateTime y)
        {
            switch (Part(part))
            {
                case "year": return y.Year - x.Year;
                case "quarter": return (y.Year - x.Year) * 4 + (y.Month - 1) / 3 - (x.Month - 1) / 3;
                case "month": return (y.Year - x.Year) * 12 + y.Month - x.Month;
                case "week": return (long)((y.Date.AddDays(-(int)y.DayOfWeek) - x.Date.AddDays(-(int)x.DayOfWeek)).TotalDays / 7);
                case "hour": return (Trunc(y, TimeSpan.TicksPerHour) - Trunc(x, TimeSpan.TicksPerHour)) / TimeSpan.TicksPerHour;
                case "minute": return (Trunc(y, TimeSpan.TicksPerMinute) - Trunc(x, TimeSpan.TicksPerMinute)) / TimeSpan.TicksPerMinute;
                case "second": return (Trunc(y, TimeSpan.TicksPerSecond) - Trunc(x, TimeSpan.TicksPerSecond)) / TimeSpan.TicksPerSecond;
                case "millisecond": return (long)(y - x).TotalMilliseconds;
                default: return (long)(y.Date - x.Date).TotalDays;
            }
        }

        static long Trunc(DateTime d, long unit) { return d.Ticks - d.Ticks % unit; }

        static long DatePart(string part, DateTime d)
        {
            switch (Part(part))
            {
                case "year": return d.Year;
                case "quarter": return (d.Month - 1) / 3 + 1;
                case "month": return d.Month;
                case "dayofyear": return d.DayOfYear;
                case "week": return (d.DayOfYear - 1 + (int)new DateTime(d.Year, 1, 1).DayOfWeek) / 7 + 1;
                case "weekday": return (int)d.DayOfWeek + 1;
                case "hour": return d.Hour;
                case "minute": return d.Minute;
                case "second": return d.Second;
                case "millisecond": return d.Millisecond;
                default: return d.Day;
            }
        }

        static readonly string[] Months = CultureInfo.InvariantCulture.DateTimeFormat.AbbreviatedMonthNames;

        static string FormatDate(DateTime d, int style)
        {
            switch (style % 100)
            {
                case 1: return d.ToString(style >= 100 ? "MM/dd/yyyy" : "MM/dd/yy", Inv);
                case 2: return d.ToString(style >= 100 ? "yyyy.MM.dd" : "yy.MM.dd", Inv);
                case 3: return d.ToString(style >= 100 ? "dd/MM/yyyy" : "dd/MM/yy", Inv);
                case 4: return d.ToString(style >= 100 ? "dd.MM.yyyy" : "dd.MM.yy", Inv);
                case 5: return d.ToString(style >= 100 ? "dd-MM-yyyy" : "dd-MM-yy", Inv);
                case 6: return d.ToString(style >= 100 ? "dd MMM yyyy" : "dd MMM yy", Inv);
                case 7: return d.ToString(style >= 100 ? "MMM dd, yyyy" : "MMM dd, yy", Inv);
                case 8: return d.ToString("HH:mm:ss", Inv);
                case 10: return d.ToString(style >= 100 ? "MM-dd-yyyy" : "MM-dd-yy", Inv);
                case 11: return d.ToString(style >= 100 ? "yyyy/MM/dd" : "yy/MM/dd", Inv);
                case 12: return d.ToString(style >= 100 ? "yyyyMMdd" : "yyMMdd", Inv);
                case 13: return d.ToString("dd MMM yyyy HH:mm:ss:fff", Inv);
                case 14: return d.ToString("HH:mm:ss:fff", Inv);
                case 20: return d.ToString("yyyy-MM-dd HH:mm:ss", Inv);
                // Style 126 lands here as well, with a space between date and time, while SQL
                // Server's 126 puts a T there.
                case 21: case 26: return d.ToString(DateFormat, Inv);
                // Styles with no case, such as 23 or 109, fall to the style 0 layout, unlike SQL
                // Server, where 23 gives yyyy-mm-dd and 109 adds seconds and milliseconds.
                default:
                    int h = d.Hour % 12 == 0 ? 12 : d.Hour % 12;
                    return d.ToString("MMM", Inv) + " " + d.Day.ToString().PadLeft(2) + " " + d.Year + " " + h.ToString().PadLeft(2) + ":" + d.ToString("mm", Inv) + (d.Hour < 12 ? "AM" : "PM");
            }
        }

        // CONVERT(type, value, style) / CAST(value AS type).
        public static object ConvertTo(string type, object v, int style)
        {
            if (v == null) return null;
            type = type.ToLowerInvariant().Replace(" ", "");
            int paren = type.IndexOf('('); string baseType = paren < 0 ? type : type.Substring(0, paren);
            int len = -1, scale = 0;
            if (paren > 0)
            {
                var args = type.Substring(paren + 1).TrimEnd(')').Split(',');
                if (args[0] != "max") int.TryParse(args[0], out len);
                if (args.Length > 1) int.TryParse(args[1], out scale);
            }
            switch (baseType)
            {
                case "char": case "varchar": case "nchar": case "nvarchar": case "text": case "ntext": case "sysname":
                    {
                        string s;
                        DateTime? d = v is string && style >= 0 ? ParseDate((string)v, false) : null;
                        if (d != null && LooksLikeStoredDate((string)v)) s = FormatDate(d.Value, style);
                        else if (v is string && LooksLikeStoredDate((string)v)) s = FormatDate(ParseDate((string)v, false).Value, 0);
                        else s = ToText(v);
                        if (len < 0 && (baseType == "char" || baseType == "varchar" || baseType == "nchar" || baseType == "nvarchar")) len = 30;
                        if (len >= 0 && s.Length > len) s = s.Substring(0, len);
                        if (len >= 0 && (baseType == "char" || baseType == "nchar")) s = s.PadRight(len);
                        return s;
                    }
                case "int": case "bigint": case "smallint": case "tinyint": case "integer":
                    { if (v is long) return v; var d = ToDouble(v); return d == null ? null : (object)(long)Math.Truncate(d.Value); }
                // Any word other than true that is not numeric becomes 0 here, where SQL Server
                // accepts only 'true' and 'false' and rejects other words.
                case "bit": { var d = ToDouble(v is string && ((string)v).Equals("true", StringComparison.OrdinalIgnoreCase) ? (object)1L : v); return (object)(d != 0 ? 1L : 0L); }
                case "decimal": case "numeric":
                    { var d = ToDouble(v); return d == null ? null : (object)Math.Round(d.Value, paren > 0 ? scale : 0, MidpointRounding.AwayFromZero); }
                case "money": case "smallmoney":
                    { var d = ToDouble(v); return d == null ? null : (object)Math.Round(d.Value, 4, MidpointRounding.AwayFromZero); }
                case "float": case "real": return (object)ToDouble(v);
                case "datetime": case "smalldatetime": case "datetime2":
                    {
                        // Text that matches no known layout gives NULL here, where SQL Server
                        // raises a conversion error.
                        DateTime? d = v is string ? ParseDate((string)v, style == 103 || style == 3 || style == 105 || style == 5 || style == 104) : ToDate(v);
                        return Canonical(d);
                    }
                case "date":
                    { DateTime? d = v is string ? ParseDate((string)v, style == 103 || style == 105) : ToDate(v); return d == null ? null : Canonical(d.Value.Date); }
                case "uniqueidentifier": return ToText(v).ToUpperInvariant();
                default: return v;
            }
        }

        static bool LooksLikeStoredDate(string s)
        {
            return s.Length == 23 && s[4] == '-' && s[7] == '-' && s[10] == ' ' && s[13] == ':' && s[19] == '.';
        }

        public static bool IsStoredDate(string s) { return LooksLikeStoredDate(s); }
    }
}
