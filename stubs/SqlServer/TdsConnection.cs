// Stand-in for Microsoft SQL Server: one client connection. Reads TDS packets (PRELOGIN,
// LOGIN7, SQL batch, RPC, transaction manager, attention), hands the work to a Session and
// sends the response tokens back in packets.
using System;
using System.Collections.Generic;
using System.IO;
using System.Net.Sockets;
using System.Text;

namespace SqlServer
{
    public class RpcParam
    {
        public string Name;
        public bool Output;
        public object Value;
        public bool IsText;
        public Column Type;
    }

    public class TdsConnection
    {
        // varchar/text values travel in the code page of the collation sent at login (Latin1_General: 1252).
        static readonly Encoding Ansi = Encoding.GetEncoding(1252);
        readonly TcpClient client;
        readonly NetworkStream stream;
        int packetSize = 4096;
        Session session;

        public TdsConnection(TcpClient client) { this.client = client; stream = client.GetStream(); }

        public void Run()
        {
            try
            {
                while (true)
                {
                    int type; byte[] msg = ReadMessage(out type);
                    if (msg == null) break;
                    var w = new TdsWriter();
                    try
                    {
                        if (session != null && (status & 0x18) != 0) session.Reset();
                        Handle(type, msg, w);
                    }
                    catch (Exception ex)
                    {
                        if (!(ex is TSqlError)) Console.Error.WriteLine(ex);
                        w = new TdsWriter(); w.Message(true, ex is TSqlError ? ((TSqlError)ex).Number : 50000, 16, ex.Message, null); w.Done(0xFD, TdsWriter.DoneError, 0, 0);
                    }
                    Send(w);
                }
            }
            catch (IOException) { }
            catch (Exception ex) { Console.Error.WriteLine(ex); }
            finally { if (session != null) session.Close(); client.Close(); }
        }

        byte[] ReadExactly(int n)
        {
            var b = new byte[n]; int off = 0;
            while (off < n) { int r = stream.Read(b, off, n - off); if (r <= 0) return null; off += r; }
            return b;
        }

        int status;

        byte[] ReadMessage(out int type)
        {
            type = 0; var ms = new MemoryStream(); bool first = true;
            while (true)
            {
                byte[] h = ReadExactly(8); if (h == null) return null;
                type = h[0]; if (first) status = h[1]; first = false; int len = (h[2] << 8) | h[3];
                byte[] body = ReadExactly(len - 8); if (body == null) return null;
                ms.Write(body, 0, body.Length);
                if ((h[1] & 1) != 0) return ms.ToArray();
            }
        }

        void Send(TdsWriter w)
        {
            byte[] data = w.Buf.ToArray(); int off = 0, id = 1, max = packetSize - 8;
            do
            {
                int n = Math.Min(max, data.Length - off); bool last = off + n >= data.Length;
                var p = new byte[n + 8];
                p[0] = 4; p[1] = (byte)(last ? 1 : 0); p[2] = (byte)((n + 8) >> 8); p[3] = (byte)(n + 8); p[6] = (byte)id++;
                Array.Copy(data, off, p, 8, n);
                stream.Write(p, 0, p.Length); off += n;
            } while (off < data.Length);
        }

        void Handle(int type, byte[] msg, TdsWriter w)
        {
            switch (type)
            {
                case 0x12: PreLogin(w); break;
                case 0x10: Login(msg, w); break;
                case 0x01:
                    {
                        int pos = SkipHeaders(msg);
                        session.Batch(Encoding.Unicode.GetString(msg, pos, msg.Length - pos), w);
                        break;
                    }
                case 0x03: Rpc(msg, w); break;
                case 0x0E: TransactionManager(msg, w); break;
                case 0x06: w.Done(0xFD, TdsWriter.DoneAttn, 0, 0); break;
                default: throw new NotSupportedException("TDS packet type " + type);
            }
        }

        /// <summary>
        /// The reply always gives ENCRYPTION as not supported and MARS as off, so the login and all
        /// later traffic go unencrypted on one stream; SQL Server can negotiate TLS and MARS.
        /// </summary>
        void PreLogin(TdsWriter w)
        {
            // VERSION, ENCRYPTION (NOT_SUP), INSTOPT, THREADID, MARS (off)
            byte[][] opts = { new byte[] { 11, 0, 0x0B, 0xB8, 0, 0 }, new byte[] { 2 }, new byte[] { 0 }, new byte[4], new byte[] { 0 } };
            int off = opts.Length * 5 + 1;
            for (int i = 0; i < opts.Length; i++)
            {
                w.Byte(i); w.Byte(off >> 8); w.Byte(off); w.Byte(0); w.Byte(opts[i].Length); off += opts[i].Length;
            }
            w.Byte(0xFF);
            foreach (var o in opts) w.Bytes(o);
        }

        static string LoginString(byte[] m, int at)
        {
            int ib = BitConverter.ToUInt16(m, at), cch = BitConverter.ToUInt16(m, at + 2);
            return Encoding.Unicode.GetString(m, ib, cch * 2);
        }

        /// <summary>
        /// Only the packet size and the database name are read from LOGIN7; the user name and
        /// password are never checked, unlike SQL Server, which refuses a login it cannot
        /// authenticate.
        /// </summary>
        void Login(byte[] m, TdsWriter w)
        {
            int requested = BitConverter.ToInt32(m, 8);
            if (requested >= 512 && requested <= 32767) packetSize = requested;
            string db = LoginString(m, 68);
            session = new Session();
            session.Open(string.IsNullOrEmpty(db) ? "master" : db);
            w.EnvChange(1, session.Database, "master");
            w.EnvChangeBytes(7, TdsWriter.Collation, new byte[0]);
            w.EnvChange(2, "us_english", "");
            w.LoginAck();
            w.EnvChange(4, packetSize.ToString(), "4096");
            w.Done(0xFD, 0, 0, 0);
        }

        static int SkipHeaders(byte[] m)
        {
            int total = BitConverter.ToInt32(m, 0);
            return total >= 4 && total < m.Length ? total : 0;
        }

        void TransactionManager(byte[] m, TdsWriter w)
        {
            int pos = SkipHeaders(m);
            int req = BitConverter.ToUInt16(m, pos);
            switch (req)
            {
                case 5: session.BeginTran(w); break;
                case 7: session.CommitTran(w); break;
                case 8: session.RollbackTran(w); break;
                // A save-transaction request is acknowledged with a bare DONE and no savepoint is
                // created, whereas SQL Server records a savepoint that a later rollback can return
                // to.
                case 9: break;
                default: throw new NotSupportedException("Transaction request " + req);
            }
            w.Done(0xFD, 0, 0, 0);
        }

        void Rpc(byte[] m, TdsWriter w)
        {
            var r = new Reader(m); r.Pos = SkipHeaders(m);
            while (r.Pos < m.Length)
            {
                int nameLen = r.UShort(); string proc;
                if (nameLen == 0xFFFF)
                {
                    int id = r.UShort();
                    proc = id == 10 ? "sp_executesql" : "#" + id;
                }
                else proc = r.Chars(nameLen);
                r.UShort(); // option flags
                var ps = new List<RpcParam>();
                while (r.Pos < m.Length && m[r.Pos] != 0x80 && m[r.Pos] != 0xFF && m[r.Pos] != 0xFE)
                {
                    var p = new RpcParam();
                    p.Name = r.Chars(r.Byte());
                    p.Output = (r.Byte() & 1) != 0;
                    ReadTypedValue(r, p);
                    ps.Add(p);
                }
                session.Rpc(proc, ps, w);
                if (r.Pos < m.Length) r.Pos++;
            }
        }

        // Reads TYPE_INFO and the value of one RPC parameter.
        static void ReadTypedValue(Reader r, RpcParam p)
        {
            int t = r.Byte(); var c = new Column(); p.Type = c;
            switch (t)
            {
                case 0x26: case 0x68: case 0x6D: case 0x6E: case 0x6F: case 0x24:
                case 0x30: case 0x32: case 0x34: case 0x38: case 0x7F: case 0x3B: case 0x3E: case 0x3C: case 0x7A: case 0x3A: case 0x3D:
                    {
                        int len;
                        switch (t)
                        {
                            case 0x30: case 0x32: len = 1; break;
                            case 0x34: len = 2; break;
                            case 0x38: case 0x3B: case 0x7A: case 0x3A: len = 4; break;
                            case 0x7F: case 0x3E: case 0x3C: case 0x3D: len = 8; break;
                            default: r.Byte(); len = -1; break;
                        }
                        if (len < 0) len = r.Byte();
                        if (t == 0x30) t = 0x26; else if (t == 0x34 || t == 0x38 || t == 0x7F) t = 0x26;
                        if (t == 0x32) t = 0x68; if (t == 0x3B || t == 0x3E) t = 0x6D; if (t == 0x3C || t == 0x7A) t = 0x6E; if (t == 0x3A || t == 0x3D) t = 0x6F;
                        c.Size = len;
                        if (len == 0) { p.Value = null; c.Kind = t == 0x26 ? ColKind.Int : t == 0x68 ? ColKind.Bit : t == 0x6D ? ColKind.Float : t == 0x6E ? ColKind.Money : t == 0x6F ? ColKind.DateTime : ColKind.Guid; if (c.Size == 0) c.Size = t == 0x26 ? 4 : 8; return; }
                        byte[] b = r.Bytes(len);
                        switch (t)
                        {
                            case 0x26: c.Kind = ColKind.Int; p.Value = len == 1 ? b[0] : len == 2 ? BitConverter.ToInt16(b, 0) : len == 4 ? BitConverter.ToInt32(b, 0) : (object)BitConverter.ToInt64(b, 0); break;
                            case 0x68: c.Kind = ColKind.Bit; p.Value = b[0] != 0; break;
                            case 0x6D: c.Kind = ColKind.Float; p.Value = len == 4 ? BitConverter.ToSingle(b, 0) : BitConverter.ToDouble(b, 0); break;
                            case 0x6E:
                                c.Kind = ColKind.Money;
                                long mv = len == 4 ? BitConverter.ToInt32(b, 0) : ((long)BitConverter.ToInt32(b, 0) << 32) | BitConverter.ToUInt32(b, 4);
                                p.Value = mv / 10000m; break;
                            case 0x6F:
                                c.Kind = ColKind.DateTime;
                                p.Value = len == 4 ? new DateTime(1900, 1, 1).AddDays(BitConverter.ToUInt16(b, 0)).AddMinutes(BitConverter.ToUInt16(b, 2))
                                    : new DateTime(1900, 1, 1).AddDays(BitConverter.ToInt32(b, 0)).AddTicks((long)(BitConverter.ToUInt32(b, 4) * (TimeSpan.TicksPerSecond / 300.0)));
                                break;
                            case 0x24: c.Kind = ColKind.Guid; p.Value = new Guid(b); break;
                        }
                        return;
                    }
                case 0x6A: case 0x6C:
                    {
                        r.Byte(); c.Kind = ColKind.Decimal; c.Precision = (byte)r.Byte(); c.Scale = (byte)r.Byte();
                        int len = r.Byte(); if (len == 0) return;
                        byte[] b = r.Bytes(len);
                        var mag = new byte[len]; Array.Copy(b, 1, mag, 0, len - 1);
                        decimal d = (decimal)new System.Numerics.BigInteger(mag);
                        for (int i = 0; i < c.Scale; i++) d /= 10;
                        p.Value = b[0] == 0 ? -d : d; return;
                    }
                case 0x28: // date
                    {
                        c.Kind = ColKind.DateTime; c.Size = 8; int len = r.Byte(); if (len == 0) return;
                        byte[] b = r.Bytes(3); p.Value = new DateTime(1, 1, 1).AddDays(b[0] | (b[1] << 8) | (b[2] << 16)); return;
                    }
                case 0x29: case 0x2A: case 0x2B: // time, datetime2, datetimeoffset
                    {
                        int scale = r.Byte(); int len = r.Byte(); c.Kind = ColKind.DateTime; c.Size = 8; if (len == 0) return;
                        byte[] b = r.Bytes(len); int tlen = t == 0x29 ? len : (t == 0x2A ? len - 3 : len - 5);
                        long ticks = 0; for (int i = tlen - 1; i >= 0; i--) ticks = (ticks << 8) | b[i];
                        for (int i = scale; i < 7; i++) ticks *= 10;
                        if (t == 0x29) { p.Value = new DateTime(1900, 1, 1).AddTicks(ticks); return; }
                        int days = b[tlen] | (b[tlen + 1] << 8) | (b[tlen + 2] << 16);
                        p.Value = new DateTime(1, 1, 1).AddDays(days).AddTicks(ticks); return;
                    }
                case 0xE7: case 0xEF: case 0xA7: case 0xAF: case 0xA5: case 0xAD:
                    {
                        int max = r.UShort(); bool text = t != 0xA5 && t != 0xAD; bool uni = t == 0xE7 || t == 0xEF;
                        if (text) r.Bytes(5);
                        c.Kind = text ? ColKind.NVarChar : ColKind.VarBinary; c.Size = max == 0xFFFF ? -1 : (uni ? max / 2 : max);
                        p.IsText = text;
                        byte[] b;
                        if (max == 0xFFFF) b = r.Plp();
                        else { int len = r.UShort(); b = len == 0xFFFF ? null : r.Bytes(len); }
                        if (b != null) p.Value = !text ? (object)b : uni ? Encoding.Unicode.GetString(b) : Ansi.GetString(b);
                        return;
                    }
                case 0x63: case 0x23: case 0x22:
                    {
                        r.Int(); bool text = t != 0x22; if (text) r.Bytes(5);
                        c.Kind = text ? ColKind.NVarChar : ColKind.VarBinary; c.Size = -1; p.IsText = text;
                        int len = r.Int(); if (len == -1) return;
                        byte[] b = r.Bytes(len);
                        p.Value = !text ? (object)b : t == 0x63 ? Encoding.Unicode.GetString(b) : Ansi.GetString(b);
                        return;
                    }
                case 0xF1: // xml
                    {
                        int schema = r.Byte(); if (schema != 0) { r.Chars(r.Byte()); r.Chars(r.Byte()); r.Chars(r.UShort()); }
                        c.Kind = ColKind.NVarChar; c.Size = -1; p.IsText = true;
                        byte[] b = r.Plp(); if (b != null) p.Value = Encoding.Unicode.GetString(b); return;
                    }
                case 0x1F: return;
                // Any type code not listed above ends the request with error 50000; SQL Server
                // also accepts further parameter types, such as table-valued parameters and
                // sql_variant.
                default: throw new NotSupportedException("Parameter type 0x" + t.ToString("X2"));
            }
        }

        class Reader
        {
            readonly byte[] m; public int Pos;
            public Reader(byte[] m) { this.m = m; }
            public int Byte() { return m[Pos++]; }
            public int UShort() { int v = BitConverter.ToUInt16(m, Pos); Pos += 2; return v; }
            public int Int() { int v = BitConverter.ToInt32(m, Pos); Pos += 4; return v; }
            public byte[] Bytes(int n) { var b = new byte[n]; Array.Copy(m, Pos, b, 0, n); Pos += n; return b; }
            public string Chars(int n) { string s = Encoding.Unicode.GetString(m, Pos, n * 2); Pos += n * 2; return s; }
            public byte[] Plp()
            {
                long total = BitConverter.ToInt64(m, Pos); Pos += 8;
                if (total == -1) return null;
                var ms = new MemoryStream();
                while (true) { int n = Int(); if (n == 0) break; ms.Write(m, Pos, n); Pos += n; }
                return ms.ToArray();
            }
        }
    }
}
