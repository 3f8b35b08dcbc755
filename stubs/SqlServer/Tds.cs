// Stand-in for SQL Server: the TDS 7.4 protocol as System.Data.SqlClient speaks it – PRELOGIN (no
// encryption), LOGIN7, SQL batches, RPC, transaction manager requests, BULKLOAD, attention – and the
// tokens of the answers (COLMETADATA, TABNAME, COLINFO, ROW, DONE*, RETURNSTATUS, RETURNVALUE, ERROR, ENVCHANGE).
using System;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using System.Net.Sockets;
using System.Numerics;
using System.Text;

namespace Garvilix.Stubs.SqlServer
{
    /// <summary>The type information of a value on the wire (RPC parameters, BULKLOAD columns).</summary>
    sealed class WireType
    {
        public byte Type;
        public int MaxLen;
        public byte Precision, Scale;
        public bool Plp;
        public int Fixed = -1;
    }

    public sealed class TdsConnection : ISink
    {
        static readonly byte[] Collation = { 0x09, 0x04, 0xD0, 0x00, 0x34 };
        static readonly Encoding Latin1 = Encoding.Latin1;
        readonly Stream stream;
        readonly Database db;
        readonly bool trace;
        readonly int spid;
        Session session;
        int packetSize = 4096;
        readonly MemoryStream outBuf = new MemoryStream();
        IList<ResultColumn> current;

        public TdsConnection(Stream stream, Database db, int spid, bool trace)
        {
            this.stream = stream; this.db = db; this.spid = spid; this.trace = trace;
        }

        #region message loop

        public void Run()
        {
            try
            {
                while (true)
                {
                    var (type, status, payload) = ReadMessage();
                    if (payload == null) break;
                    if (trace) Dump(type, status, payload);
                    Handle(type, status, payload);
                    Flush();
                }
            }
            catch (IOException) { }
            catch (SocketException) { }
            catch (Exception e) { Console.Error.WriteLine("[{0}] connection dropped: {1}", spid, e); }
            finally
            {
                session?.Conn.Dispose();
                stream.Dispose();
            }
        }

        void Handle(byte type, byte status, byte[] payload)
        {
            if (session != null && (status & 0x18) != 0)
            {
                session.Reset((status & 0x10) != 0);
                WriteEnvChange(18, new byte[0], new byte[0]);
            }
            switch (type)
            {
                case 0x12: Prelogin(); break;
                case 0x10: Login(payload); break;
                case 0x01:
                    {
                        int pos = SkipHeaders(payload);
                        string text = Encoding.Unicode.GetString(payload, pos, payload.Length - pos);
                        if (trace) Console.Error.WriteLine("[{0}] batch: {1}", spid, text);
                        session.ExecuteBatch(text);
                        break;
                    }
                case 0x03: Rpc(payload); break;
                case 0x0E: TransactionManager(payload); break;
                case 0x07: BulkLoad(payload); break;
                // The attention acknowledgment (a DONE token with the attention bit) is sent at
                // once and nothing is cancelled. Requests in this stub run to completion before
                // the next message is read, whereas SQL Server stops the request that is still
                // running before it acknowledges.
                case 0x06: WriteDone(0xFD, 0x20, 0, 0); break;
                default: throw new IOException("unsupported TDS message type " + type);
            }
        }

        (byte, byte, byte[]) ReadMessage()
        {
            var body = new MemoryStream();
            byte type = 0, status0 = 0;
            bool first = true;
            var header = new byte[8];
            while (true)
            {
                if (!ReadExactly(header, 8)) return (0, 0, null);
                int len = (header[2] << 8) | header[3];
                var data = new byte[len - 8];
                if (!ReadExactly(data, data.Length)) return (0, 0, null);
                if (first) { type = header[0]; status0 = header[1]; first = false; }
                body.Write(data, 0, data.Length);
                if ((header[1] & 0x01) != 0) break;
            }
            return (type, status0, body.ToArray());
        }

        bool ReadExactly(byte[] buf, int n)
        {
            int got = 0;
            while (got < n)
            {
                int r = stream.Read(buf, got, n - got);
                if (r <= 0) return false;
                got += r;
            }
            return true;
        }

        void Flush()
        {
            var data = outBuf.ToArray();
            outBuf.SetLength(0);
            if (data.Length == 0) return;
            if (trace) Dump(0x04, 0x01, data, "->");
            int max = packetSize - 8, pos = 0;
            byte id = 1;
            do
            {
                int n = Math.Min(max, data.Length - pos);
                bool last = pos + n >= data.Length;
                var h = new byte[] { 0x04, (byte)(last ? 1 : 0), (byte)((n + 8) >> 8), (byte)(n + 8), (byte)(spid >> 8), (byte)spid, id++, 0 };
                stream.Write(h, 0, 8);
                stream.Write(data, pos, n);
                pos += n;
            } while (pos < data.Length);
            stream.Flush();
        }

        void Dump(byte type, byte status, byte[] payload, string dir = "<-")
        {
            var sb = new StringBuilder();
            sb.AppendFormat("[{0}] {4} type 0x{1:X2} status 0x{2:X2} {3} bytes\n", spid, type, status, payload.Length, dir);
            for (int i = 0; i < payload.Length; i += 16)
            {
                sb.AppendFormat("  {0:X4}: ", i);
                for (int j = i; j < i + 16; j++) sb.Append(j < payload.Length ? payload[j].ToString("X2") + " " : "   ");
                sb.Append(' ');
                for (int j = i; j < i + 16 && j < payload.Length; j++) sb.Append(payload[j] >= 32 && payload[j] < 127 ? (char)payload[j] : '.');
                sb.Append('\n');
            }
            Console.Error.Write(sb.ToString());
        }

        static int SkipHeaders(byte[] p) => p.Length >= 4 ? BitConverter.ToInt32(p, 0) : 0;

        #endregion

        #region handshake

        void Prelogin()
        {
            // VERSION, ENCRYPTION (2 = not supported), INSTOPT, MARS
            var opts = new (byte Token, byte[] Data)[]
            {
                (0, new byte[] { 11, 0, 0x0C, 0x38, 0, 0 }), (1, new byte[] { 2 }), (2, new byte[] { 0 }), (4, new byte[] { 0 })
            };
            int offset = opts.Length * 5 + 1;
            var w = new BinaryWriter(outBuf);
            foreach (var o in opts)
            {
                w.Write(o.Token);
                w.Write((byte)(offset >> 8)); w.Write((byte)offset);
                w.Write((byte)(o.Data.Length >> 8)); w.Write((byte)o.Data.Length);
                offset += o.Data.Length;
            }
            w.Write((byte)0xFF);
            foreach (var o in opts) w.Write(o.Data);
        }

        void Login(byte[] p)
        {
            // No credentials are checked: the user name is only traced, the password is never
            // read, and every login succeeds. SQL Server validates the login and answers a bad one
            // with an ERROR token and no LOGINACK.
            int requested = BitConverter.ToInt32(p, 8);
            if (requested >= 512 && requested <= 32767) packetSize = requested;
            string Field(int at) => Encoding.Unicode.GetString(p, BitConverter.ToUInt16(p, at), BitConverter.ToUInt16(p, at + 2) * 2);
            string database = Field(68);
            if (trace) Console.Error.WriteLine("[{0}] login user={1} app={2} database={3} packet={4}", spid, Field(40), Field(48), database, requested);
            session = new Session(db, db.Open(), this);
            // The requested database name is echoed back without checking it. The session always
            // opens the single database this stub was given. SQL Server switches to the named
            // database and fails the login if that database cannot be opened.
            WriteEnvChange(1, database.Length > 0 ? database : db.Name, "master");
            WriteEnvChange(7, Collation, new byte[0]);
            WriteEnvChange(2, "us_english", "");
            var ack = new MemoryStream();
            var a = new BinaryWriter(ack);
            a.Write((byte)1);
            a.Write(new byte[] { 0x74, 0x00, 0x00, 0x04 });
            WriteBVarChar(a, "Microsoft SQL Server");
            // The LOGINACK always reports the same server version, whatever the client asked for.
            // A real server reports its own version.
            a.Write(new byte[] { 11, 0, 0x0C, 0x38 });
            Token(0xAD, ack.ToArray());
            WriteEnvChange(4, packetSize.ToString(), "4096");
            WriteDone(0xFD, 0, 0, 0);
        }

        #endregion

        #region requests

        void Rpc(byte[] p)
        {
            int pos = SkipHeaders(p);
            while (pos < p.Length)
            {
                ushort nameLen = BitConverter.ToUInt16(p, pos); pos += 2;
                string name;
                if (nameLen == 0xFFFF)
                {
                    ushort id = BitConverter.ToUInt16(p, pos); pos += 2;
                    name = id switch { 10 => "sp_executesql", 11 => "sp_prepare", 12 => "sp_execute", 13 => "sp_prepexec", 15 => "sp_unprepare", _ => "sp_procid_" + id };
                }
                else { name = Encoding.Unicode.GetString(p, pos, nameLen * 2); pos += nameLen * 2; }
                pos += 2; // option flags
                var ps = new List<RpcParam>();
                while (pos < p.Length && p[pos] != 0xFF && p[pos] != 0x80 && p[pos] != 0xFE)
                {
                    var rp = new RpcParam();
                    int nl = p[pos++];
                    rp.Name = Encoding.Unicode.GetString(p, pos, nl * 2); pos += nl * 2;
                    byte st = p[pos++];
                    rp.ByRef = (st & 0x01) != 0;
                    rp.IsDefault = (st & 0x02) != 0;
                    var wt = ReadTypeInfo(p, ref pos, false);
                    rp.Value = ReadValue(p, ref pos, wt, false);
                    ps.Add(rp);
                }
                if (trace) Console.Error.WriteLine("[{0}] rpc {1}({2})", spid, name, string.Join(", ", ps.Select(x => x.Name + (x.ByRef ? " out" : "") + "=" + Show(x.Value))));
                session.ExecuteRpc(name, ps);
                if (pos < p.Length) pos++;
            }
        }

        static string Show(object v) => v == null ? "NULL" : v is string s ? "'" + (s.Length > 300 ? s.Substring(0, 300) + "..." : s) + "'" : v is byte[] b ? "0x" + Convert.ToHexString(b) : Convert.ToString(v, System.Globalization.CultureInfo.InvariantCulture);

        void TransactionManager(byte[] p)
        {
            int pos = SkipHeaders(p);
            ushort req = BitConverter.ToUInt16(p, pos); pos += 2;
            if (trace) Console.Error.WriteLine("[{0}] transaction manager request {1}", spid, req);
            bool error = false;
            try
            {
                switch (req)
                {
                    case 5: session.BeginTran(); break;
                    case 7:
                    case 8:
                        {
                            int nl = p[pos++];
                            string name = Encoding.Unicode.GetString(p, pos, nl * 2); pos += nl * 2;
                            byte flags = pos < p.Length ? p[pos++] : (byte)0;
                            // A commit that carries a transaction name commits the whole
                            // transaction here, as an unnamed one does.
                            if (req == 7) session.Commit();
                            else if (nl == 0) session.Rollback();
                            if ((flags & 1) != 0) session.BeginTran();
                            break;
                        }
                    // The save-transaction request is accepted but creates no savepoint, so a
                    // later rollback to it has nothing to return to. SQL Server records the
                    // savepoint.
                    case 9: break;
                    // Every other request type, including the distributed-transaction ones, fails
                    // with this error. SQL Server can take part in distributed transactions.
                    default: throw new SqlError(8525, "Distributed transactions are not supported by this server.");
                }
            }
            catch (SqlError e) { error = true; Error(e, "", 1); }
            WriteDone(0xFD, (ushort)(error ? 2 : 0), 0, 0);
        }

        void BulkLoad(byte[] p)
        {
            int pos = 0;
            var names = new List<string>();
            var types = new List<WireType>();
            var rows = new List<object[]>();
            while (pos < p.Length)
            {
                byte tok = p[pos++];
                if (tok == 0x81)
                {
                    int n = BitConverter.ToUInt16(p, pos); pos += 2;
                    for (int i = 0; i < n; i++)
                    {
                        pos += 6; // user type, flags
                        var wt = ReadTypeInfo(p, ref pos, true);
                        int nl = p[pos++];
                        names.Add(Encoding.Unicode.GetString(p, pos, nl * 2)); pos += nl * 2;
                        types.Add(wt);
                    }
                }
                else if (tok == 0xD1)
                {
                    var row = new object[types.Count];
                    for (int i = 0; i < types.Count; i++) row[i] = ReadValue(p, ref pos, types[i], true);
                    rows.Add(row);
                }
                else break; // DONE
            }
            if (trace) Console.Error.WriteLine("[{0}] bulk load {1} rows ({2})", spid, rows.Count, string.Join(", ", names));
            try
            {
                long n = session.BulkInsert(names, rows);
                WriteDone(0xFD, 0x10, 0, n);
            }
            catch (Exception e)
            {
                // Failures other than SqlError, such as a wrong column name or an unconvertible
                // value, are reported as error 50000 with the exception's text. SQL Server would
                // send its own error number for each case.
                Error(e as SqlError ?? new SqlError(50000, "SQL Server stand-in: " + e.Message), "", 1);
                WriteDone(0xFD, 0x02, 0, 0);
            }
        }

        #endregion

        #region wire types (reading)

        static WireType ReadTypeInfo(byte[] p, ref int pos, bool bulk)
        {
            var t = new WireType { Type = p[pos++] };
            switch (t.Type)
            {
                case 0x1F: t.Fixed = 0; break;
                case 0x30: case 0x32: t.Fixed = 1; break;
                case 0x34: t.Fixed = 2; break;
                case 0x38: case 0x3A: case 0x3B: case 0x7A: t.Fixed = 4; break;
                case 0x3C: case 0x3D: case 0x3E: case 0x7F: t.Fixed = 8; break;
                case 0x24: case 0x26: case 0x68: case 0x6D: case 0x6E: case 0x6F:
                case 0x2F: case 0x27: case 0x2D: case 0x25:
                    t.MaxLen = p[pos++]; break;
                case 0x37: case 0x3F: case 0x6A: case 0x6C:
                    t.MaxLen = p[pos++]; t.Precision = p[pos++]; t.Scale = p[pos++]; break;
                case 0x28: break;
                case 0x29: case 0x2A: case 0x2B: t.Scale = p[pos++]; break;
                case 0xA5: case 0xAD:
                    t.MaxLen = BitConverter.ToUInt16(p, pos); pos += 2; t.Plp = t.MaxLen == 0xFFFF; break;
                case 0xA7: case 0xAF: case 0xE7: case 0xEF:
                    t.MaxLen = BitConverter.ToUInt16(p, pos); pos += 2; t.Plp = t.MaxLen == 0xFFFF; pos += 5; break;
                case 0x22: case 0x23: case 0x63:
                    t.MaxLen = BitConverter.ToInt32(p, pos); pos += 4;
                    if (t.Type != 0x22) pos += 5;
                    if (bulk)
                    {
                        int parts = p[pos++];
                        for (int i = 0; i < parts; i++) { int l = BitConverter.ToUInt16(p, pos); pos += 2 + l * 2; }
                    }
                    break;
                case 0xF1:
                    t.Plp = true;
                    if (p[pos++] == 1)
                    {
                        pos += 1 + p[pos] * 2; pos += 1 + p[pos] * 2;
                        int l = BitConverter.ToUInt16(p, pos); pos += 2 + l * 2;
                    }
                    break;
                case 0x62: t.MaxLen = BitConverter.ToInt32(p, pos); pos += 4; break;
                default: throw new IOException("unsupported TDS type 0x" + t.Type.ToString("X2"));
            }
            return t;
        }

        static object ReadValue(byte[] p, ref int pos, WireType t, bool bulk)
        {
            byte[] data;
            if (t.Fixed >= 0) { data = p.AsSpan(pos, t.Fixed).ToArray(); pos += t.Fixed; }
            else if (t.Plp)
            {
                ulong total = BitConverter.ToUInt64(p, pos); pos += 8;
                if (total == ulong.MaxValue) return null;
                var ms = new MemoryStream();
                while (true)
                {
                    int chunk = BitConverter.ToInt32(p, pos); pos += 4;
                    if (chunk == 0) break;
                    ms.Write(p, pos, chunk); pos += chunk;
                }
                data = ms.ToArray();
            }
            else
            {
                switch (t.Type)
                {
                    case 0xA5: case 0xAD: case 0xA7: case 0xAF: case 0xE7: case 0xEF:
                        {
                            int l = BitConverter.ToUInt16(p, pos); pos += 2;
                            if (l == 0xFFFF) return null;
                            data = p.AsSpan(pos, l).ToArray(); pos += l;
                            break;
                        }
                    case 0x22: case 0x23: case 0x63:
                        {
                            if (bulk)
                            {
                                int tp = p[pos++];
                                if (tp == 0) return null;
                                pos += tp + 8;
                            }
                            int l = BitConverter.ToInt32(p, pos); pos += 4;
                            if (l == -1) return null;
                            data = p.AsSpan(pos, l).ToArray(); pos += l;
                            break;
                        }
                    case 0x62:
                        {
                            int l = BitConverter.ToInt32(p, pos); pos += 4;
                            if (l == 0) return null;
                            byte baseType = p[pos]; int props = p[pos + 1];
                            var inner = new WireType { Type = baseType, Fixed = l - 2 - props };
                            int q = pos + 2 + props;
                            if (baseType == 0x6A || baseType == 0x6C) { inner.Precision = p[pos + 2]; inner.Scale = p[pos + 3]; }
                            pos += l;
                            return Decode(inner, p.AsSpan(q, l - 2 - props).ToArray());
                        }
                    default:
                        {
                            int l = p[pos++];
                            if (l == 0 && t.Type != 0x2F && t.Type != 0x27 && t.Type != 0x2D && t.Type != 0x25) return null;
                            if (l == 0xFF) return null;
                            data = p.AsSpan(pos, l).ToArray(); pos += l;
                            break;
                        }
                }
            }
            return Decode(t, data);
        }

        static object Decode(WireType t, byte[] d)
        {
            switch (t.Type)
            {
                case 0x1F: return null;
                case 0x30: return (long)d[0];
                case 0x32: return d[0] != 0;
                case 0x34: return (long)BitConverter.ToInt16(d, 0);
                case 0x38: return (long)BitConverter.ToInt32(d, 0);
                case 0x7F: return BitConverter.ToInt64(d, 0);
                case 0x26:
                    return d.Length switch { 1 => (long)d[0], 2 => (long)BitConverter.ToInt16(d, 0), 4 => (long)BitConverter.ToInt32(d, 0), _ => BitConverter.ToInt64(d, 0) };
                case 0x68: return d[0] != 0;
                case 0x3B: return (double)BitConverter.ToSingle(d, 0);
                case 0x3E: return BitConverter.ToDouble(d, 0);
                case 0x6D: return d.Length == 4 ? BitConverter.ToSingle(d, 0) : BitConverter.ToDouble(d, 0);
                case 0x3C: case 0x7A: case 0x6E:
                    if (d.Length == 4) return BitConverter.ToInt32(d, 0) / 10000m;
                    return (((long)BitConverter.ToInt32(d, 0) << 32) | BitConverter.ToUInt32(d, 4)) / 10000m;
                case 0x3D: case 0x3A: case 0x6F:
                    if (d.Length == 4) return new DateTime(1900, 1, 1).AddDays(BitConverter.ToUInt16(d, 0)).AddMinutes(BitConverter.ToUInt16(d, 2));
                    return new DateTime(1900, 1, 1).AddDays(BitConverter.ToInt32(d, 0)).AddMilliseconds(Values.Ticks300ToMs(BitConverter.ToUInt32(d, 4)));
                case 0x37: case 0x3F: case 0x6A: case 0x6C:
                    {
                        var mag = new BigInteger(d.AsSpan(1), isUnsigned: true);
                        decimal v = (decimal)mag;
                        for (int i = 0; i < t.Scale; i++) v /= 10;
                        return d[0] == 0 ? -v : v;
                    }
                case 0x24: return new Guid(d);
                case 0x28: return new DateTime(1, 1, 1).AddDays(d[0] | (d[1] << 8) | (d[2] << 16));
                case 0x29: return new TimeSpan(TimeTicks(d, d.Length, t.Scale)).ToString();
                case 0x2A:
                case 0x2B:
                    {
                        int tl = d.Length - 3 - (t.Type == 0x2B ? 2 : 0);
                        long ticks = TimeTicks(d, tl, t.Scale);
                        int days = d[tl] | (d[tl + 1] << 8) | (d[tl + 2] << 16);
                        var dt = new DateTime(1, 1, 1).AddDays(days).AddTicks(ticks);
                        if (t.Type == 0x2B) dt = dt.AddMinutes(BitConverter.ToInt16(d, tl + 3));
                        return dt;
                    }
                case 0xE7: case 0xEF: case 0x63: case 0xF1: return Encoding.Unicode.GetString(d);
                case 0xA7: case 0xAF: case 0x23: case 0x27: case 0x2F: return Latin1.GetString(d);
                default: return d;
            }
        }

        static long TimeTicks(byte[] d, int len, int scale)
        {
            long v = 0;
            for (int i = len - 1; i >= 0; i--) v = (v << 8) | d[i];
            for (int i = scale; i < 7; i++) v *= 10;
            return v;
        }

        #endregion

        #region tokens (writing)

        void Token(byte token, byte[] body)
        {
            outBuf.WriteByte(token);
            outBuf.WriteByte((byte)body.Length);
            outBuf.WriteByte((byte)(body.Length >> 8));
            outBuf.Write(body, 0, body.Length);
        }

        static void WriteBVarChar(BinaryWriter w, string s)
        {
            s ??= "";
            w.Write((byte)s.Length);
            w.Write(Encoding.Unicode.GetBytes(s));
        }

        static void WriteUsVarChar(BinaryWriter w, string s)
        {
            s ??= "";
            w.Write((ushort)s.Length);
            w.Write(Encoding.Unicode.GetBytes(s));
        }

        void WriteEnvChange(byte type, string newValue, string oldValue)
        {
            var ms = new MemoryStream();
            var w = new BinaryWriter(ms);
            w.Write(type);
            WriteBVarChar(w, newValue);
            WriteBVarChar(w, oldValue);
            Token(0xE3, ms.ToArray());
        }

        void WriteEnvChange(byte type, byte[] newValue, byte[] oldValue)
        {
            var ms = new MemoryStream();
            var w = new BinaryWriter(ms);
            w.Write(type);
            w.Write((byte)newValue.Length); w.Write(newValue);
            w.Write((byte)oldValue.Length); w.Write(oldValue);
            Token(0xE3, ms.ToArray());
        }

        void WriteDone(byte token, ushort status, ushort curCmd, long rows)
        {
            var w = new BinaryWriter(outBuf);
            w.Write(token);
            w.Write(status);
            w.Write(curCmd);
            w.Write(rows);
        }

        static void WriteTypeInfo(BinaryWriter w, SqlType t)
        {
            switch (t.Kind)
            {
                case SqlKind.Int: w.Write((byte)0x26); w.Write((byte)4); break;
                case SqlKind.BigInt: w.Write((byte)0x26); w.Write((byte)8); break;
                case SqlKind.SmallInt: w.Write((byte)0x26); w.Write((byte)2); break;
                case SqlKind.TinyInt: w.Write((byte)0x26); w.Write((byte)1); break;
                case SqlKind.Bit: w.Write((byte)0x68); w.Write((byte)1); break;
                case SqlKind.Decimal: w.Write((byte)0x6A); w.Write((byte)DecLen(t.Precision)); w.Write(t.Precision); w.Write(t.Scale); break;
                case SqlKind.Float: w.Write((byte)0x6D); w.Write((byte)8); break;
                case SqlKind.Real: w.Write((byte)0x6D); w.Write((byte)4); break;
                case SqlKind.DateTime: w.Write((byte)0x6F); w.Write((byte)8); break;
                case SqlKind.Date: w.Write((byte)0x28); break;
                case SqlKind.DateTime2: w.Write((byte)0x2A); w.Write((byte)7); break;
                case SqlKind.Guid: w.Write((byte)0x24); w.Write((byte)16); break;
                case SqlKind.NVarChar: w.Write((byte)0xE7); w.Write((ushort)(t.Length < 0 || t.Length > 4000 ? 0xFFFF : t.Length * 2)); w.Write(Collation); break;
                case SqlKind.NChar: w.Write((byte)0xEF); w.Write((ushort)(t.Length * 2)); w.Write(Collation); break;
                case SqlKind.VarChar: w.Write((byte)0xA7); w.Write((ushort)(t.Length < 0 || t.Length > 8000 ? 0xFFFF : t.Length)); w.Write(Collation); break;
                case SqlKind.Char: w.Write((byte)0xAF); w.Write((ushort)t.Length); w.Write(Collation); break;
                case SqlKind.VarBinary: w.Write((byte)0xA5); w.Write((ushort)(t.Length < 0 || t.Length > 8000 ? 0xFFFF : t.Length)); break;
                case SqlKind.Binary: w.Write((byte)0xAD); w.Write((ushort)t.Length); break;
            }
        }

        static int DecLen(byte precision) => precision <= 9 ? 5 : precision <= 19 ? 9 : precision <= 28 ? 13 : 17;

        static bool IsPlp(SqlType t) =>
            (t.Kind == SqlKind.NVarChar && (t.Length < 0 || t.Length > 4000)) || ((t.Kind == SqlKind.VarChar || t.Kind == SqlKind.VarBinary) && (t.Length < 0 || t.Length > 8000));

        static void WriteValue(BinaryWriter w, SqlType t, object v)
        {
            bool plp = IsPlp(t);
            if (v == null || v is DBNull)
            {
                if (plp) w.Write(ulong.MaxValue);
                else if (t.IsString || t.Kind == SqlKind.VarBinary || t.Kind == SqlKind.Binary) w.Write((ushort)0xFFFF);
                else w.Write((byte)0);
                return;
            }
            var inv = System.Globalization.CultureInfo.InvariantCulture;
            switch (t.Kind)
            {
                case SqlKind.Int: w.Write((byte)4); w.Write(Convert.ToInt32(v, inv)); break;
                case SqlKind.BigInt: w.Write((byte)8); w.Write(Convert.ToInt64(v, inv)); break;
                case SqlKind.SmallInt: w.Write((byte)2); w.Write(Convert.ToInt16(v, inv)); break;
                case SqlKind.TinyInt: w.Write((byte)1); w.Write(Convert.ToByte(v, inv)); break;
                case SqlKind.Bit: w.Write((byte)1); w.Write((byte)(Convert.ToBoolean(v, inv) ? 1 : 0)); break;
                case SqlKind.Float: w.Write((byte)8); w.Write(Convert.ToDouble(v, inv)); break;
                case SqlKind.Real: w.Write((byte)4); w.Write(Convert.ToSingle(v, inv)); break;
                case SqlKind.Decimal:
                    {
                        decimal m = Math.Round(Convert.ToDecimal(v, inv), t.Scale, MidpointRounding.AwayFromZero);
                        var bits = decimal.GetBits(m);
                        int sc = (bits[3] >> 16) & 0xFF;
                        var mag = new BigInteger((uint)bits[0]) | (new BigInteger((uint)bits[1]) << 32) | (new BigInteger((uint)bits[2]) << 64);
                        mag *= BigInteger.Pow(10, t.Scale - sc);
                        int len = DecLen(t.Precision);
                        var b = new byte[len - 1];
                        var mb = mag.ToByteArray(isUnsigned: true);
                        Array.Copy(mb, b, Math.Min(mb.Length, b.Length));
                        w.Write((byte)len);
                        w.Write((byte)(m < 0 ? 0 : 1));
                        w.Write(b);
                        break;
                    }
                case SqlKind.DateTime:
                    {
                        var d = Convert.ToDateTime(v, inv);
                        long t300 = Values.TimeToTicks300(d.TimeOfDay.Ticks);
                        int days = (d.Date - new DateTime(1900, 1, 1)).Days;
                        if (t300 >= 300L * 86400) { t300 -= 300L * 86400; days++; }
                        w.Write((byte)8); w.Write(days); w.Write((uint)t300);
                        break;
                    }
                case SqlKind.Date:
                    {
                        int days = (Convert.ToDateTime(v, inv).Date - new DateTime(1, 1, 1)).Days;
                        w.Write((byte)3); w.Write((byte)days); w.Write((byte)(days >> 8)); w.Write((byte)(days >> 16));
                        break;
                    }
                case SqlKind.DateTime2:
                    {
                        var d = Convert.ToDateTime(v, inv);
                        long ticks = d.TimeOfDay.Ticks;
                        int days = (d.Date - new DateTime(1, 1, 1)).Days;
                        w.Write((byte)8);
                        for (int i = 0; i < 5; i++) w.Write((byte)(ticks >> (8 * i)));
                        w.Write((byte)days); w.Write((byte)(days >> 8)); w.Write((byte)(days >> 16));
                        break;
                    }
                case SqlKind.Guid:
                    w.Write((byte)16); w.Write((v is Guid g ? g : Guid.Parse(Convert.ToString(v, inv))).ToByteArray());
                    break;
                default:
                    {
                        byte[] data;
                        if (t.Kind == SqlKind.VarBinary || t.Kind == SqlKind.Binary) data = v as byte[] ?? Encoding.UTF8.GetBytes(Convert.ToString(v, inv));
                        else
                        {
                            string s = v is Guid gg ? gg.ToString().ToUpperInvariant() : Convert.ToString(v, inv);
                            if ((t.Kind == SqlKind.NChar || t.Kind == SqlKind.Char) && s.Length < t.Length) s = s.PadRight(t.Length);
                            data = t.Kind == SqlKind.NVarChar || t.Kind == SqlKind.NChar ? Encoding.Unicode.GetBytes(s) : Latin1.GetBytes(s);
                        }
                        if (plp)
                        {
                            w.Write((ulong)data.Length);
                            if (data.Length > 0) { w.Write(data.Length); w.Write(data); }
                            w.Write(0);
                        }
                        else
                        {
                            w.Write((ushort)data.Length);
                            w.Write(data);
                        }
                        break;
                    }
            }
        }

        #endregion

        #region ISink

        public void Columns(IList<ResultColumn> cols, bool browse)
        {
            current = cols;
            var w = new BinaryWriter(outBuf);
            w.Write((byte)0x81);
            w.Write((ushort)cols.Count);
            foreach (var c in cols)
            {
                w.Write(0u);
                // always sent as nullable: Mono's SqlClient misreads the nullable (INTN-style) types of NOT NULL columns,
                // and an outer join can make any column NULL
                ushort flags = (ushort)(0x01 | (c.Identity ? 0x10 : 0) | (c.Updatable ? 0x08 : 0));
                w.Write(flags);
                WriteTypeInfo(w, c.Type);
                WriteBVarChar(w, c.Name);
            }
            if (!browse) return;
            var tables = cols.Where(c => c.BaseTable != null).Select(c => (c.BaseSchema, c.BaseTable)).Distinct().ToList();
            var tn = new MemoryStream();
            var tw = new BinaryWriter(tn);
            foreach (var t in tables) { tw.Write((byte)2); WriteUsVarChar(tw, t.BaseSchema); WriteUsVarChar(tw, t.BaseTable); }
            Token(0xA4, tn.ToArray());
            var ci = new MemoryStream();
            var cw = new BinaryWriter(ci);
            for (int i = 0; i < cols.Count; i++)
            {
                var c = cols[i];
                int table = c.BaseTable == null ? 0 : tables.IndexOf((c.BaseSchema, c.BaseTable)) + 1;
                bool different = c.BaseColumn != null && c.BaseColumn != c.Name;
                byte status = (byte)((c.BaseTable == null ? 0x04 : 0) | (c.Key ? 0x08 : 0) | (different ? 0x20 : 0));
                cw.Write((byte)(i + 1)); cw.Write((byte)table); cw.Write(status);
                if (different) WriteBVarChar(cw, c.BaseColumn);
            }
            Token(0xA5, ci.ToArray());
        }

        public void Row(object[] values)
        {
            var w = new BinaryWriter(outBuf);
            w.Write((byte)0xD1);
            for (int i = 0; i < current.Count; i++) WriteValue(w, current[i].Type, values[i]);
        }

        public void Done(bool inProc, bool count, ushort curCmd, long rows) => WriteDone(inProc ? (byte)0xFF : (byte)0xFD, (ushort)(0x01 | (count ? 0x10 : 0)), curCmd, rows);

        public void End(bool proc, bool error) => WriteDone(proc ? (byte)0xFE : (byte)0xFD, (ushort)(error ? 0x02 : 0), proc ? (ushort)0xE0 : (ushort)0, 0);

        public void Error(SqlError e, string proc, int line)
        {
            if (trace) Console.Error.WriteLine("[{0}] error {1}: {2}", spid, e.Number, e.Message);
            var ms = new MemoryStream();
            var w = new BinaryWriter(ms);
            w.Write(e.Number);
            w.Write(e.State);
            w.Write(e.Class);
            WriteUsVarChar(w, e.Message);
            // The server name in every ERROR token is a fixed string. SQL Server sends its own
            // instance name.
            WriteBVarChar(w, "GARVILIX-STANDIN");
            WriteBVarChar(w, proc);
            w.Write(line);
            Token(0xAA, ms.ToArray());
        }

        public void Tran(byte type, long id)
        {
            var d = BitConverter.GetBytes(id);
            if (type == 8) WriteEnvChange(type, d, new byte[0]);
            else WriteEnvChange(type, new byte[0], d);
        }

        public void ReturnStatus(int value)
        {
            outBuf.WriteByte(0x79);
            outBuf.Write(BitConverter.GetBytes(value), 0, 4);
        }

        public void ReturnValue(int ordinal, string name, SqlType type, object value)
        {
            var w = new BinaryWriter(outBuf);
            w.Write((byte)0xAC);
            w.Write((ushort)ordinal);
            WriteBVarChar(w, name);
            w.Write((byte)0x01);
            w.Write(0u);
            w.Write((ushort)0x09);
            WriteTypeInfo(w, type);
            WriteValue(w, type, value);
        }

        #endregion
    }
}
