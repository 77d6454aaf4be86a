// Stand-in for Microsoft SQL Server: builds the TDS response tokens (LOGINACK, ENVCHANGE,
// COLMETADATA, ROW, DONE, ERROR, RETURNVALUE...) that the session sends back in packets.
using System;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using System.Text;

namespace SqlServer
{
    public enum ColKind { Int, Bit, Float, Money, DateTime, Decimal, Guid, NVarChar, VarBinary }

    public class Column
    {
        public string Name;
        public ColKind Kind;
        public int Size;      // bytes for Int/Float/DateTime, chars for NVarChar (-1 = max), bytes for VarBinary (-1 = max)
        public byte Precision = 38, Scale;
        public bool Identity, NotNull, Fixed, Computed;   // Fixed: char(n)/nchar(n), padded to Size; Computed: read-only
    }

    public class TdsWriter
    {
        /// <summary>
        /// Every character column and the login ENVCHANGE carry this one collation, whereas SQL
        /// Server sends each column's own collation.
        /// </summary>
        public static readonly byte[] Collation = { 0x09, 0x04, 0xD0, 0x00, 0x34 };
        public readonly MemoryStream Buf = new MemoryStream();
        readonly BinaryWriter w;

        public TdsWriter() { w = new BinaryWriter(Buf, Encoding.Unicode); }

        public void Byte(int b) { w.Write((byte)b); }
        public void UShort(int v) { w.Write((ushort)v); }
        public void Int(int v) { w.Write(v); }
        public void Long(long v) { w.Write(v); }
        public void Bytes(byte[] b) { w.Write(b); }
        public void BVarChar(string s) { s = s ?? ""; Byte(s.Length); w.Write(Encoding.Unicode.GetBytes(s)); }
        public void USVarChar(string s) { s = s ?? ""; UShort(s.Length); w.Write(Encoding.Unicode.GetBytes(s)); }

        // Writes a token whose body is given by fill, prefixed with its 2-byte length.
        void Sized(int token, Action<TdsWriter> fill)
        {
            var inner = new TdsWriter(); fill(inner);
            Byte(token); UShort((int)inner.Buf.Length); Bytes(inner.Buf.ToArray());
        }

        public void EnvChange(int type, string newValue, string oldValue)
        {
            Sized(0xE3, t => { t.Byte(type); t.BVarChar(newValue); t.BVarChar(oldValue); });
        }

        public void EnvChangeBytes(int type, byte[] newValue, byte[] oldValue)
        {
            Sized(0xE3, t => { t.Byte(type); t.Byte(newValue.Length); t.Bytes(newValue); t.Byte(oldValue.Length); t.Bytes(oldValue); });
        }

        public void LoginAck()
        {
            // The TDS version and server version sent here are fixed whatever the client asked
            // for; SQL Server answers with its own version and the TDS version agreed with the
            // client.
            Sized(0xAD, t => { t.Byte(1); t.Bytes(new byte[] { 0x74, 0, 0, 4 }); t.BVarChar("Microsoft SQL Server"); t.Bytes(new byte[] { 11, 0, 0x0B, 0xB8 }); });
        }

        public void Message(bool error, int number, int cls, string text, string proc)
        {
            Sized(error ? 0xAA : 0xAB, t =>
            {
                // The server name is always "SqlServer" and the line number always 1, where SQL
                // Server sends its instance name and the batch line that raised the message.
                t.Int(number); t.Byte(1); t.Byte(cls); t.USVarChar(text); t.BVarChar("SqlServer"); t.BVarChar(proc ?? ""); t.Int(1);
            });
        }

        public const int DoneMore = 1, DoneError = 2, DoneCount = 0x10, DoneAttn = 0x20;

        public void Done(int token, int status, int curCmd, long rows)
        {
            Byte(token); UShort(status); UShort(curCmd); Long(rows);
        }

        public void ReturnStatus(int value) { Byte(0x79); Int(value); }

        public void ColMetadata(IList<Column> cols)
        {
            Byte(0x81); UShort(cols.Count);
            foreach (var c in cols)
            {
                Int(0); UShort(c.Identity ? 0x0011 : (c.NotNull && (c.Kind == ColKind.NVarChar || c.Kind == ColKind.VarBinary) ? 0 : 0x0001) | (c.Computed ? 0x0020 : 0x0008));
                TypeInfo(c);
                BVarChar(c.Name);
            }
        }

        // Browse-mode tokens after COLMETADATA: TABNAME (the base tables, one part each) and COLINFO
        // (each column's table, key flag and base column name when it differs).
        public void BrowseInfo(IList<Column> cols, string[] tables, string[] columns, bool[] key)
        {
            var names = tables.Distinct(StringComparer.OrdinalIgnoreCase).ToList();
            Sized(0xA4, t => { foreach (var name in names) { t.Byte(1); t.USVarChar(name); } });
            Sized(0xA5, t =>
            {
                for (int i = 0; i < cols.Count; i++)
                {
                    bool different = !string.Equals(cols[i].Name, columns[i], StringComparison.Ordinal);
                    t.Byte(i + 1); t.Byte(names.FindIndex(x => string.Equals(x, tables[i], StringComparison.OrdinalIgnoreCase)) + 1);
                    t.Byte((key[i] ? 0x08 : 0) | (different ? 0x20 : 0));
                    if (different) t.BVarChar(columns[i]);
                }
            });
        }

        public void TypeInfo(Column c)
        {
            switch (c.Kind)
            {
                case ColKind.Int: Byte(0x26); Byte(c.Size); break;
                case ColKind.Bit: Byte(0x68); Byte(1); break;
                case ColKind.Float: Byte(0x6D); Byte(c.Size); break;
                case ColKind.Money: Byte(0x6E); Byte(8); break;
                case ColKind.DateTime: Byte(0x6F); Byte(c.Size); break;
                case ColKind.Decimal: Byte(0x6A); Byte(DecimalLength(c.Precision)); Byte(c.Precision); Byte(c.Scale); break;
                case ColKind.Guid: Byte(0x24); Byte(16); break;
                case ColKind.NVarChar: Byte(0xE7); UShort(c.Size < 0 ? 0xFFFF : c.Size * 2); Bytes(Collation); break;
                case ColKind.VarBinary: Byte(0xA5); UShort(c.Size < 0 ? 0xFFFF : c.Size); break;
            }
        }

        public void Row(IList<Column> cols, object[] values)
        {
            Byte(0xD1);
            for (int i = 0; i < cols.Count; i++) Value(cols[i], values[i]);
        }

        static readonly DateTime Base = new DateTime(1900, 1, 1);

        // Writes one value (already converted to the column's CLR type, or null).
        public void Value(Column c, object v)
        {
            bool isNull = v == null || v is DBNull;
            switch (c.Kind)
            {
                case ColKind.NVarChar:
                case ColKind.VarBinary:
                    byte[] data = isNull ? null : (c.Kind == ColKind.NVarChar ? Encoding.Unicode.GetBytes((string)v) : (byte[])v);
                    if (c.Size < 0)
                    {
                        if (data == null) { Long(-1); return; }
                        Long(data.Length);
                        if (data.Length > 0) { Int(data.Length); Bytes(data); }
                        Int(0);
                    }
                    else if (data == null) UShort(0xFFFF);
                    else { UShort(data.Length); Bytes(data); }
                    return;
            }
            if (isNull) { Byte(0); return; }
            switch (c.Kind)
            {
                case ColKind.Int:
                    long l = Convert.ToInt64(v); Byte(c.Size);
                    if (c.Size == 1) Byte((byte)l); else if (c.Size == 2) UShort((ushort)(short)l); else if (c.Size == 4) Int((int)l); else Long(l);
                    break;
                case ColKind.Bit: Byte(1); Byte(Convert.ToBoolean(v) ? 1 : 0); break;
                case ColKind.Float:
                    Byte(c.Size); if (c.Size == 4) w.Write((float)Convert.ToDouble(v)); else w.Write(Convert.ToDouble(v)); break;
                case ColKind.Money:
                    long m = (long)Math.Round(Convert.ToDecimal(v) * 10000m);
                    Byte(8); Int((int)(m >> 32)); Int((int)(m & 0xFFFFFFFF)); break;
                case ColKind.DateTime:
                    var d = (DateTime)v;
                    if (c.Size == 4) { Byte(4); UShort((int)(d.Date - Base).TotalDays); UShort((int)d.TimeOfDay.TotalMinutes); }
                    else
                    {
                        Byte(8); Int((int)Math.Floor((d.Date - Base).TotalDays));
                        Int((int)Math.Round(d.TimeOfDay.Ticks / (TimeSpan.TicksPerMillisecond * 10m / 3m)));
                    }
                    break;
                case ColKind.Decimal:
                    decimal dec = Math.Round(Convert.ToDecimal(v), c.Scale, MidpointRounding.AwayFromZero);
                    int dl = DecimalLength(c.Precision);
                    Byte(dl); Byte(dec < 0 ? 0 : 1);
                    var n = System.Numerics.BigInteger.Abs(new System.Numerics.BigInteger(dec * Pow10(c.Scale)));
                    var nb = n.ToByteArray(); var b16 = new byte[dl - 1]; Array.Copy(nb, b16, Math.Min(dl - 1, nb.Length)); Bytes(b16);
                    break;
                case ColKind.Guid: Byte(16); Bytes(((Guid)v).ToByteArray()); break;
            }
        }

        static int DecimalLength(int precision) { return precision <= 9 ? 5 : precision <= 19 ? 9 : precision <= 28 ? 13 : 17; }

        static decimal Pow10(int n) { decimal r = 1; for (int i = 0; i < n; i++) r *= 10; return r; }
    }
}
