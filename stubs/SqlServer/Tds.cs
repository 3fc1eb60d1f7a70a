// Stand-in for SQL Server: the TDS 7.x wire protocol (packets, PRELOGIN, LOGIN7, batches, RPC, tokens).
using System;
using System.Collections.Generic;
using System.Linq;
using System.IO;
using System.Net.Sockets;
using System.Text;

namespace SqlServerStandIn
{
    /// <summary>A SQL Server type as TDS describes it (TYPE_INFO).</summary>
    public sealed class TdsType
    {
        public byte Type; public int MaxLen; public byte Precision; public byte Scale; public bool Plp;
        public string SqlName = "";
        public static readonly byte[] Collation = { 0x09, 0x04, 0xD0, 0x00, 0x34 };

        public static TdsType Int(int size) => new TdsType { Type = 0x26, MaxLen = size, SqlName = size switch { 1 => "tinyint", 2 => "smallint", 8 => "bigint", _ => "int" } };
        public static TdsType Bit() => new TdsType { Type = 0x68, MaxLen = 1, SqlName = "bit" };
        public static TdsType Float() => new TdsType { Type = 0x6D, MaxLen = 8, SqlName = "float" };
        public static TdsType Money() => new TdsType { Type = 0x6E, MaxLen = 8, SqlName = "money" };
        public static TdsType DateTime() => new TdsType { Type = 0x6F, MaxLen = 8, SqlName = "datetime" };
        public static TdsType Guid() => new TdsType { Type = 0x24, MaxLen = 16, SqlName = "uniqueidentifier" };
        public static TdsType Decimal(byte p, byte s) => new TdsType { Type = 0x6A, MaxLen = 17, Precision = p, Scale = s, SqlName = "decimal" };
        public static TdsType NVarChar(bool max) => new TdsType { Type = 0xE7, MaxLen = max ? 0xFFFF : 8000, Plp = max, SqlName = "nvarchar" };
        public static TdsType VarBinary(bool max) => new TdsType { Type = 0xA5, MaxLen = max ? 0xFFFF : 8000, Plp = max, SqlName = "varbinary" };

        /// <summary>The TDS type for a T-SQL type name such as "nvarchar(50)" or "decimal(18, 2)"; null when unknown.</summary>
        public static TdsType FromSqlName(string decl)
        {
            if (string.IsNullOrWhiteSpace(decl)) return null;
            string d = decl.Trim().ToLowerInvariant().Replace("[", "").Replace("]", "");
            string name = d; string args = "";
            int p = d.IndexOf('(');
            if (p >= 0) { name = d.Substring(0, p).Trim(); args = d.Substring(p + 1).TrimEnd(')', ' '); }
            if (name.StartsWith("sys.")) name = name.Substring(4);
            bool max = args.Contains("max");
            switch (name)
            {
                case "int": case "integer": return Int(4);
                case "bigint": return Int(8);
                case "smallint": return Int(2);
                case "tinyint": return Int(1);
                case "bit": case "boolean": return Bit();
                case "float": case "real": case "double": return Float();
                case "money": case "smallmoney": return Money();
                case "decimal": case "numeric":
                    {
                        byte pr = 18, sc = 0;
                        var parts = args.Split(',');
                        if (parts.Length > 0 && byte.TryParse(parts[0].Trim(), out var a)) pr = a;
                        if (parts.Length > 1 && byte.TryParse(parts[1].Trim(), out var b)) sc = b;
                        return Decimal(pr, sc);
                    }
                // SQL Server describes date, datetime2, time, datetimeoffset and smalldatetime
                // columns with their own TDS types and precision, but here they all map to the
                // 8-byte datetime type, so values are sent at datetime range and precision.
                case "datetime": case "smalldatetime": case "date": case "datetime2": case "time": case "datetimeoffset": return DateTime();
                case "uniqueidentifier": return Guid();
                // SQL Server sends char and varchar as single-byte collated types, but here they
                // become nvarchar; a declared length is also ignored, so non-max types always
                // report 8000.
                case "char": case "varchar": case "nchar": case "nvarchar": case "sysname": return NVarChar(max);
                case "text": case "ntext": case "xml": case "sql_variant": return NVarChar(true);
                case "binary": case "varbinary": case "timestamp": case "rowversion": return VarBinary(max);
                case "image": return VarBinary(true);
            }
            return null;
        }

        public void WriteInfo(TdsWriter w)
        {
            w.Byte(Type);
            switch (Type)
            {
                case 0x26: case 0x68: case 0x6D: case 0x6E: case 0x6F: case 0x24: w.Byte((byte)MaxLen); break;
                case 0x6A: w.Byte(17); w.Byte(Precision); w.Byte(Scale); break;
                case 0xE7: w.UShort((ushort)MaxLen); w.Bytes(Collation); break;
                case 0xA5: w.UShort((ushort)MaxLen); break;
            }
        }

        public void WriteValue(TdsWriter w, object v)
        {
            if (v == null || v is DBNull)
            {
                if (Plp) w.ULong(ulong.MaxValue);
                else if (Type == 0xE7 || Type == 0xA5) w.UShort(0xFFFF);
                else w.Byte(0);
                return;
            }
            switch (Type)
            {
                case 0x26:
                    {
                        long l = Values.ToLong(v);
                        w.Byte((byte)MaxLen);
                        if (MaxLen == 1) w.Byte((byte)l); else if (MaxLen == 2) w.UShort((ushort)(short)l);
                        else if (MaxLen == 4) w.Int((int)l); else w.Long(l);
                        break;
                    }
                case 0x68: w.Byte(1); w.Byte((byte)(Values.ToBool(v) ? 1 : 0)); break;
                case 0x6D: w.Byte(8); w.Bytes(BitConverter.GetBytes(Values.ToDouble(v))); break;
                case 0x6E:
                    {
                        long m = (long)Math.Round(Values.ToDecimal(v) * 10000m, MidpointRounding.AwayFromZero);
                        w.Byte(8); w.Int((int)(m >> 32)); w.Int((int)(m & 0xFFFFFFFF));
                        break;
                    }
                case 0x6F:
                    {
                        var dt = Values.ToDateTime(v);
                        var basis = new System.DateTime(1900, 1, 1);
                        int days = (int)Math.Floor((dt - basis).TotalDays);
                        var rest = dt - basis.AddDays(days);
                        uint ticks = (uint)Math.Round(rest.TotalMilliseconds * 0.3);
                        if (ticks >= 25920000) { days++; ticks = 0; }
                        w.Byte(8); w.Int(days); w.Int((int)ticks);
                        break;
                    }
                case 0x24: w.Byte(16); w.Bytes(Values.ToGuid(v).ToByteArray()); break;
                case 0x6A:
                    {
                        decimal d = Math.Round(Values.ToDecimal(v), Scale, MidpointRounding.AwayFromZero);
                        bool neg = d < 0; if (neg) d = -d;
                        var bits = decimal.GetBits(d);
                        var mag = new System.Numerics.BigInteger(new byte[] {
                            (byte)bits[0], (byte)(bits[0] >> 8), (byte)(bits[0] >> 16), (byte)(bits[0] >> 24),
                            (byte)bits[1], (byte)(bits[1] >> 8), (byte)(bits[1] >> 16), (byte)(bits[1] >> 24),
                            (byte)bits[2], (byte)(bits[2] >> 8), (byte)(bits[2] >> 16), (byte)(bits[2] >> 24), 0 });
                        int curScale = (bits[3] >> 16) & 0xFF;
                        mag *= System.Numerics.BigInteger.Pow(10, Scale - curScale);
                        var b = mag.ToByteArray();
                        var buf = new byte[16]; Array.Copy(b, buf, Math.Min(16, b.Length));
                        w.Byte(17); w.Byte((byte)(neg ? 0 : 1)); w.Bytes(buf);
                        break;
                    }
                case 0xE7:
                    {
                        var bytes = Encoding.Unicode.GetBytes(Values.ToText(v));
                        if (Plp) WritePlp(w, bytes); else { w.UShort((ushort)bytes.Length); w.Bytes(bytes); }
                        break;
                    }
                case 0xA5:
                    {
                        var bytes = Values.ToBytes(v);
                        if (Plp) WritePlp(w, bytes); else { w.UShort((ushort)bytes.Length); w.Bytes(bytes); }
                        break;
                    }
            }
        }

        static void WritePlp(TdsWriter w, byte[] bytes)
        {
            w.ULong((ulong)bytes.Length);
            if (bytes.Length > 0) { w.Int(bytes.Length); w.Bytes(bytes); }
            w.Int(0);
        }

        /// <summary>Reads a TYPE_INFO (as in RPC parameters).</summary>
        public static TdsType Read(TdsReader r)
        {
            var t = new TdsType { Type = r.Byte() };
            switch (t.Type)
            {
                case 0x1F: t.SqlName = "int"; break;
                case 0x30: t.MaxLen = 1; t.SqlName = "tinyint"; break;
                case 0x32: t.MaxLen = 1; t.SqlName = "bit"; break;
                case 0x34: t.MaxLen = 2; t.SqlName = "smallint"; break;
                case 0x38: t.MaxLen = 4; t.SqlName = "int"; break;
                case 0x7F: t.MaxLen = 8; t.SqlName = "bigint"; break;
                case 0x3A: t.MaxLen = 4; t.SqlName = "smalldatetime"; break;
                case 0x3D: t.MaxLen = 8; t.SqlName = "datetime"; break;
                case 0x3B: t.MaxLen = 4; t.SqlName = "real"; break;
                case 0x3E: t.MaxLen = 8; t.SqlName = "float"; break;
                case 0x3C: t.MaxLen = 8; t.SqlName = "money"; break;
                case 0x7A: t.MaxLen = 4; t.SqlName = "smallmoney"; break;
                case 0x26: t.MaxLen = r.Byte(); t.SqlName = Int(t.MaxLen).SqlName; break;
                case 0x68: t.MaxLen = r.Byte(); t.SqlName = "bit"; break;
                case 0x6D: t.MaxLen = r.Byte(); t.SqlName = "float"; break;
                case 0x6E: t.MaxLen = r.Byte(); t.SqlName = "money"; break;
                case 0x6F: t.MaxLen = r.Byte(); t.SqlName = "datetime"; break;
                case 0x24: t.MaxLen = r.Byte(); t.SqlName = "uniqueidentifier"; break;
                case 0x37: case 0x3F: case 0x6A: case 0x6C: t.MaxLen = r.Byte(); t.Precision = r.Byte(); t.Scale = r.Byte(); t.SqlName = "decimal"; break;
                case 0x28: t.SqlName = "date"; break;
                case 0x29: case 0x2A: case 0x2B: t.Scale = r.Byte(); t.SqlName = t.Type == 0x29 ? "time" : t.Type == 0x2A ? "datetime2" : "datetimeoffset"; break;
                case 0x2F: case 0x27: case 0x2D: case 0x25: t.MaxLen = r.Byte(); t.SqlName = t.Type == 0x2D || t.Type == 0x25 ? "varbinary" : "varchar"; if (t.Type == 0x2F || t.Type == 0x27) r.Bytes(5); break;
                case 0xA7: case 0xAF: case 0xE7: case 0xEF:
                    t.MaxLen = r.UShort(); r.Bytes(5); t.Plp = t.MaxLen == 0xFFFF; t.SqlName = t.Type == 0xE7 || t.Type == 0xEF ? "nvarchar" : "varchar"; break;
                case 0xA5: case 0xAD: t.MaxLen = r.UShort(); t.Plp = t.MaxLen == 0xFFFF; t.SqlName = "varbinary"; break;
                case 0x23: case 0x63: t.MaxLen = r.Int(); r.Bytes(5); t.SqlName = t.Type == 0x63 ? "ntext" : "text"; break;
                case 0x22: t.MaxLen = r.Int(); t.SqlName = "image"; break;
                case 0xF1: { byte schema = r.Byte(); if (schema != 0) { r.BVarchar(); r.BVarchar(); r.UsVarchar(); } t.Plp = true; t.SqlName = "xml"; break; }
                // SQL Server also accepts table-valued, sql_variant and CLR UDT parameters, but
                // any type not listed here aborts reading the RPC with this exception.
                default: throw new TdsException("Unsupported parameter type 0x" + t.Type.ToString("X2"));
            }
            return t;
        }

        /// <summary>Reads a value of this type (as in RPC parameters).</summary>
        public object ReadValue(TdsReader r)
        {
            int len;
            switch (Type)
            {
                case 0x1F: return null;
                case 0x30: return (long)r.Byte();
                case 0x32: return r.Byte() != 0;
                case 0x34: return (long)(short)r.UShort();
                case 0x38: return (long)r.Int();
                case 0x7F: return r.Long();
                case 0x3B: return (double)BitConverter.ToSingle(r.Bytes(4), 0);
                case 0x3E: return BitConverter.ToDouble(r.Bytes(8), 0);
                case 0x3A: return ReadDateTime(r, 4);
                case 0x3D: return ReadDateTime(r, 8);
                case 0x3C: return ReadMoney(r, 8);
                case 0x7A: return ReadMoney(r, 4);
            }
            if (Plp) return ReadPlp(r);
            switch (Type)
            {
                case 0x26:
                    len = r.Byte();
                    return len switch { 0 => null, 1 => (long)r.Byte(), 2 => (long)(short)r.UShort(), 4 => (long)r.Int(), _ => (object)r.Long() };
                case 0x68: len = r.Byte(); return len == 0 ? null : r.Byte() != 0;
                case 0x6D: len = r.Byte(); return len == 0 ? null : len == 4 ? (double)BitConverter.ToSingle(r.Bytes(4), 0) : BitConverter.ToDouble(r.Bytes(8), 0);
                case 0x6E: len = r.Byte(); return len == 0 ? null : ReadMoney(r, len);
                case 0x6F: len = r.Byte(); return len == 0 ? null : ReadDateTime(r, len);
                case 0x24: len = r.Byte(); return len == 0 ? null : new System.Guid(r.Bytes(16));
                case 0x37: case 0x3F: case 0x6A: case 0x6C:
                    {
                        len = r.Byte(); if (len == 0) return null;
                        bool pos = r.Byte() == 1;
                        var mag = new System.Numerics.BigInteger(Concat(r.Bytes(len - 1), new byte[] { 0 }));
                        decimal d = (decimal)mag / (decimal)Math.Pow(10, Scale);
                        return pos ? d : -d;
                    }
                case 0x28: len = r.Byte(); return len == 0 ? null : new System.DateTime(1, 1, 1).AddDays(Read3(r));
                case 0x29: len = r.Byte(); return len == 0 ? null : new System.DateTime(1900, 1, 1) + ReadTime(r, len);
                case 0x2A:
                case 0x2B:
                    {
                        len = r.Byte(); if (len == 0) return null;
                        int tl = len - 3 - (Type == 0x2B ? 2 : 0);
                        var time = ReadTime(r, tl);
                        var dt = new System.DateTime(1, 1, 1).AddDays(Read3(r)) + time;
                        // SQL Server keeps the offset in a datetimeoffset value, but here the
                        // minutes are added to the stored time and a plain DateTime is returned,
                        // so the offset is lost.
                        if (Type == 0x2B) { short off = (short)r.UShort(); dt = dt.AddMinutes(off); }
                        return dt;
                    }
                // SQL Server decodes single-byte text with the code page of the collation sent
                // with the type, but here the collation bytes are skipped and the text is always
                // read as Latin-1.
                case 0x2F: case 0x27: len = r.Byte(); return len == 0xFF ? null : Encoding.Latin1.GetString(r.Bytes(len));
                case 0x2D: case 0x25: len = r.Byte(); return len == 0xFF ? null : r.Bytes(len);
                case 0xA7: case 0xAF: len = r.UShort(); return len == 0xFFFF ? null : Encoding.Latin1.GetString(r.Bytes(len));
                case 0xE7: case 0xEF: len = r.UShort(); return len == 0xFFFF ? null : Encoding.Unicode.GetString(r.Bytes(len));
                case 0xA5: case 0xAD: len = r.UShort(); return len == 0xFFFF ? null : r.Bytes(len);
                case 0x23: case 0x63: case 0x22:
                    {
                        len = r.Int(); if (len == -1) return null;
                        var b = r.Bytes(len);
                        return Type == 0x63 ? Encoding.Unicode.GetString(b) : Type == 0x23 ? Encoding.Latin1.GetString(b) : (object)b;
                    }
            }
            throw new TdsException("Unsupported parameter type 0x" + Type.ToString("X2"));
        }

        object ReadPlp(TdsReader r)
        {
            ulong total = r.ULong();
            if (total == ulong.MaxValue) return null;
            var ms = new MemoryStream();
            while (true) { int chunk = r.Int(); if (chunk == 0) break; ms.Write(r.Bytes(chunk)); }
            var b = ms.ToArray();
            if (Type == 0xA5 || Type == 0xAD) return b;
            if (Type == 0xA7 || Type == 0xAF) return Encoding.Latin1.GetString(b);
            return Encoding.Unicode.GetString(b);
        }

        static byte[] Concat(byte[] a, byte[] b) { var c = new byte[a.Length + b.Length]; a.CopyTo(c, 0); b.CopyTo(c, a.Length); return c; }
        static int Read3(TdsReader r) { var b = r.Bytes(3); return b[0] | b[1] << 8 | b[2] << 16; }
        TimeSpan ReadTime(TdsReader r, int len)
        {
            var b = r.Bytes(len); long v = 0;
            for (int i = len - 1; i >= 0; i--) v = v << 8 | b[i];
            for (int i = Scale; i < 7; i++) v *= 10;
            return TimeSpan.FromTicks(v);
        }
        static decimal ReadMoney(TdsReader r, int len)
        {
            if (len == 4) return r.Int() / 10000m;
            long hi = r.Int(); long lo = (uint)r.Int();
            return (hi << 32 | lo) / 10000m;
        }
        static System.DateTime ReadDateTime(TdsReader r, int len)
        {
            if (len == 4) { int d = r.UShort(); int m = r.UShort(); return new System.DateTime(1900, 1, 1).AddDays(d).AddMinutes(m); }
            int days = r.Int(); uint ticks = (uint)r.Int();
            return new System.DateTime(1900, 1, 1).AddDays(days).AddMilliseconds(Math.Round(ticks / 0.3));
        }
    }

    public class TdsException : Exception { public TdsException(string m) : base(m) { } }

    public sealed class TdsReader
    {
        readonly byte[] b; public int Pos;
        public TdsReader(byte[] data, int pos = 0) { b = data; Pos = pos; }
        public bool Eof => Pos >= b.Length;
        public byte Byte() => b[Pos++];
        public ushort UShort() { var v = (ushort)(b[Pos] | b[Pos + 1] << 8); Pos += 2; return v; }
        public int Int() { var v = BitConverter.ToInt32(b, Pos); Pos += 4; return v; }
        public long Long() { var v = BitConverter.ToInt64(b, Pos); Pos += 8; return v; }
        public ulong ULong() { var v = BitConverter.ToUInt64(b, Pos); Pos += 8; return v; }
        public byte[] Bytes(int n) { var r = new byte[n]; Array.Copy(b, Pos, r, 0, n); Pos += n; return r; }
        public string BVarchar() { int n = Byte(); return Encoding.Unicode.GetString(Bytes(n * 2)); }
        public string UsVarchar() { int n = UShort(); return Encoding.Unicode.GetString(Bytes(n * 2)); }
        public string Rest() => Encoding.Unicode.GetString(b, Pos, b.Length - Pos);
    }

    public sealed class TdsWriter
    {
        public readonly MemoryStream Ms = new MemoryStream();
        public void Byte(byte v) => Ms.WriteByte(v);
        public void UShort(ushort v) { Ms.WriteByte((byte)v); Ms.WriteByte((byte)(v >> 8)); }
        public void Int(int v) => Ms.Write(BitConverter.GetBytes(v));
        public void Long(long v) => Ms.Write(BitConverter.GetBytes(v));
        public void ULong(ulong v) => Ms.Write(BitConverter.GetBytes(v));
        public void Bytes(byte[] v) => Ms.Write(v);
        public void BVarchar(string s) { s ??= ""; Byte((byte)s.Length); Bytes(Encoding.Unicode.GetBytes(s)); }
        public void UsVarchar(string s) { s ??= ""; UShort((ushort)s.Length); Bytes(Encoding.Unicode.GetBytes(s)); }
        public long Length => Ms.Length;
    }

    /// <summary>A result set read from SQLite, ready to send.</summary>
    public sealed class ResultSet
    {
        public List<string> Names = new List<string>();
        public List<TdsType> Types = new List<TdsType>();
        public List<object[]> Rows = new List<object[]>();
        // browse-mode key information (SET NO_BROWSETABLE ON, used by SqlCommandBuilder)
        public string BaseTable; public string[] BaseCol; public bool[] Key, Identity, NotNull;
    }

    /// <summary>Writes the token stream of one response: results, DONE, errors, return values.</summary>
    public sealed class TokenStream
    {
        public readonly TdsWriter W = new TdsWriter();
        public bool InProc;           // statements inside an RPC answer with DONEINPROC
        bool pending; ushort pStatus, pCmd; long pCount; byte pToken;
        public bool HadError;

        void FlushPending(bool more)
        {
            if (!pending) return;
            pending = false;
            W.Byte(pToken); W.UShort((ushort)(pStatus | (more ? 0x1 : 0))); W.UShort(pCmd); W.Long(pCount);
        }
        void Before() => FlushPending(true);

        public void Done(long? count, ushort cmd, bool error = false)
        {
            Before();
            pending = true; pToken = (byte)(InProc ? 0xFF : 0xFD);
            pStatus = (ushort)((count.HasValue ? 0x10 : 0) | (error ? 0x2 : 0)); pCmd = cmd; pCount = count ?? 0;
        }

        public void Result(ResultSet rs, bool noCount)
        {
            Before();
            W.Byte(0x81); W.UShort((ushort)rs.Names.Count);
            for (int i = 0; i < rs.Names.Count; i++)
            {
                ushort flags = 0x0009; // nullable, updatable unknown
                if (rs.BaseTable != null)
                    flags = (ushort)((rs.NotNull[i] ? 0 : 0x01) | (rs.Identity[i] ? 0x10 : rs.BaseCol[i] != null ? 0x08 : 0));
                W.Int(0); W.UShort(flags);
                rs.Types[i].WriteInfo(W);
                W.BVarchar(rs.Names[i]);
            }
            if (rs.BaseTable != null)
            {
                var tn = new TdsWriter(); tn.Byte(1); tn.UsVarchar(rs.BaseTable);
                W.Byte(0xA4); W.UShort((ushort)tn.Length); W.Bytes(tn.Ms.ToArray());
                var ci = new TdsWriter();
                for (int i = 0; i < rs.Names.Count; i++)
                {
                    bool diff = rs.BaseCol[i] != null && rs.BaseCol[i] != rs.Names[i];
                    ci.Byte((byte)(i + 1)); ci.Byte((byte)(rs.BaseCol[i] != null ? 1 : 0));
                    ci.Byte((byte)((rs.BaseCol[i] == null ? 0x04 : 0) | (rs.Key[i] ? 0x08 : 0) | (diff ? 0x20 : 0)));
                    if (diff) ci.BVarchar(rs.BaseCol[i]);
                }
                W.Byte(0xA5); W.UShort((ushort)ci.Length); W.Bytes(ci.Ms.ToArray());
            }
            foreach (var row in rs.Rows)
            {
                W.Byte(0xD1);
                for (int i = 0; i < row.Length; i++) rs.Types[i].WriteValue(W, row[i]);
            }
            Done(noCount ? (long?)null : rs.Rows.Count, 0xC1);
        }

        public void Error(int number, byte cls, string msg, string proc = "", int line = 1)
        {
            Before(); HadError = true;
            var t = new TdsWriter();
            t.Int(number); t.Byte(1); t.Byte(cls); t.UsVarchar(msg); t.BVarchar(Program.ServerName); t.BVarchar(proc); t.Int(line);
            W.Byte(0xAA); W.UShort((ushort)t.Length); W.Bytes(t.Ms.ToArray());
        }

        public void Info(string msg)
        {
            Before();
            var t = new TdsWriter();
            t.Int(0); t.Byte(1); t.Byte(0); t.UsVarchar(msg); t.BVarchar(Program.ServerName); t.BVarchar(""); t.Int(1);
            W.Byte(0xAB); W.UShort((ushort)t.Length); W.Bytes(t.Ms.ToArray());
        }

        public void EnvChange(byte type, byte[] newVal, byte[] oldVal)
        {
            Before();
            W.Byte(0xE3); W.UShort((ushort)(1 + 1 + newVal.Length + 1 + oldVal.Length)); W.Byte(type);
            W.Byte((byte)newVal.Length); W.Bytes(newVal); W.Byte((byte)oldVal.Length); W.Bytes(oldVal);
        }
        public void EnvChange(byte type, string newVal, string oldVal)
        {
            Before();
            var n = Encoding.Unicode.GetBytes(newVal); var o = Encoding.Unicode.GetBytes(oldVal);
            W.Byte(0xE3); W.UShort((ushort)(1 + 1 + n.Length + 1 + o.Length)); W.Byte(type);
            W.Byte((byte)newVal.Length); W.Bytes(n); W.Byte((byte)oldVal.Length); W.Bytes(o);
        }

        public void ReturnStatus(int v) { Before(); W.Byte(0x79); W.Int(v); }

        public void ReturnValue(ushort ordinal, string name, TdsType type, object v)
        {
            Before();
            W.Byte(0xAC); W.UShort(ordinal); W.BVarchar(name); W.Byte(1); W.Int(0); W.UShort(0x0009);
            type.WriteInfo(W); type.WriteValue(W, v);
        }

        public void DoneProc(bool error)
        {
            Before();
            pending = true; pToken = 0xFE; pStatus = (ushort)(error ? 0x2 : 0); pCmd = 0xE0; pCount = 0;
        }

        public void Raw(byte[] b) { Before(); W.Bytes(b); }

        public byte[] Finish()
        {
            if (!pending) { pending = true; pToken = 0xFD; pStatus = 0; pCmd = 0; pCount = 0; }
            if (HadError) pStatus |= 0x2;
            FlushPending(false);
            return W.Ms.ToArray();
        }
    }

    /// <summary>One client connection.</summary>
    public sealed class TdsSession
    {
        readonly TcpClient client; readonly NetworkStream ns;
        int packetSize = 4096;
        bool resetPending;
        public readonly Session Sql;
        static int nextSpid = 51;
        readonly int spid;

        public TdsSession(TcpClient c)
        {
            client = c; ns = c.GetStream();
            spid = System.Threading.Interlocked.Increment(ref nextSpid);
            Sql = new Session(spid);
        }

        (byte type, byte[] data) ReadMessage()
        {
            var ms = new MemoryStream(); byte type = 0;
            var hdr = new byte[8];
            while (true)
            {
                if (!ReadFull(hdr, 8)) return (0, null);
                type = hdr[0];
                if ((hdr[1] & 0x18) != 0) resetPending = true;
                int len = hdr[2] << 8 | hdr[3];
                var body = new byte[len - 8];
                if (!ReadFull(body, body.Length)) return (0, null);
                ms.Write(body);
                if ((hdr[1] & 0x01) != 0) break;
            }
            return (type, ms.ToArray());
        }

        bool ReadFull(byte[] buf, int n)
        {
            int got = 0;
            while (got < n) { int r = ns.Read(buf, got, n - got); if (r <= 0) return false; got += r; }
            return true;
        }

        void Send(byte type, byte[] data)
        {
            int max = packetSize - 8; int off = 0; byte id = 1;
            do
            {
                int n = Math.Min(max, data.Length - off);
                var pkt = new byte[n + 8];
                pkt[0] = type; pkt[1] = (byte)(off + n >= data.Length ? 1 : 0);
                pkt[2] = (byte)((n + 8) >> 8); pkt[3] = (byte)(n + 8);
                pkt[4] = (byte)(spid >> 8); pkt[5] = (byte)spid; pkt[6] = id++;
                Array.Copy(data, off, pkt, 8, n);
                ns.Write(pkt, 0, pkt.Length);
                off += n;
            } while (off < data.Length);
        }

        public void Kill() { try { client.Client.Shutdown(SocketShutdown.Both); client.Close(); } catch { } }

        public void Run()
        {
            lock (Server.Sessions) Server.Sessions.Add(this);
            try
            {
                while (true)
                {
                    var (type, data) = ReadMessage();
                    if (data == null) break;
                    if (resetPending) { resetPending = false; Sql.Reset(); }
                    switch (type)
                    {
                        case 0x12: Send(0x04, PreLoginResponse()); break;
                        case 0x10: if (!Login(data)) return; break;
                        case 0x01: Send(0x04, Batch(data)); break;
                        case 0x03: Send(0x04, Rpc(data)); break;
                        case 0x0E: Send(0x04, TransactionManager(data)); break;
                        case 0x06: { var t = new TokenStream(); t.W.Byte(0xFD); t.W.UShort(0x20); t.W.UShort(0); t.W.Long(0); Send(0x04, t.W.Ms.ToArray()); break; }
                        default: Log("unknown packet type " + type); return;
                    }
                }
            }
            catch (IOException) { }
            catch (Exception ex) { Log(ex.ToString()); }
            finally { Sql.Dispose(); lock (Server.Sessions) Server.Sessions.Remove(this); client.Close(); }
        }

        static void Log(string s) => Console.Error.WriteLine(DateTime.Now.ToString("HH:mm:ss ") + s);

        static byte[] PreLoginResponse()
        {
            // VERSION, ENCRYPTION (not supported), INSTOPT, THREADID, MARS, terminator
            var opts = new List<(byte, byte[])> {
                (0x00, new byte[] { 15, 0, 0x07, 0xD0, 0, 0 }),
                (0x01, new byte[] { 0x02 }),
                (0x02, new byte[] { 0 }),
                (0x03, new byte[0]),
                (0x04, new byte[] { 0 }) };
            var w = new TdsWriter();
            int off = opts.Count * 5 + 1;
            foreach (var (tok, val) in opts) { w.Byte(tok); w.Byte((byte)(off >> 8)); w.Byte((byte)off); w.Byte((byte)(val.Length >> 8)); w.Byte((byte)val.Length); off += val.Length; }
            w.Byte(0xFF);
            foreach (var (_, val) in opts) w.Bytes(val);
            return w.Ms.ToArray();
        }

        static string LoginField(byte[] d, int at)
        {
            int off = d[at] | d[at + 1] << 8; int len = d[at + 2] | d[at + 3] << 8;
            return Encoding.Unicode.GetString(d, off, len * 2);
        }

        bool Login(byte[] d)
        {
            int reqPacket = BitConverter.ToInt32(d, 8);
            // SQL Server runs an SSPI exchange for integrated security, but here the flag alone
            // accepts the login, with no credentials checked, and it runs as the local OS user
            // name.
            bool integrated = (d[25] & 0x80) != 0;
            string host = LoginField(d, 36), user = LoginField(d, 40), app = LoginField(d, 48), db = LoginField(d, 68);
            int poff = d[44] | d[45] << 8, plen = d[46] | d[47] << 8;
            var pb = new byte[plen * 2];
            for (int i = 0; i < pb.Length; i++) { byte x = (byte)(d[poff + i] ^ 0xA5); pb[i] = (byte)((x << 4 | x >> 4) & 0xFF); }
            string pass = Encoding.Unicode.GetString(pb);
            var t = new TokenStream();
            // SQL Server always checks the password of a SQL login, but here any password passes
            // for the configured user when Program.Password is null; user names are compared
            // case-insensitively.
            if (!integrated && (!string.Equals(user, Program.User, StringComparison.OrdinalIgnoreCase) || (Program.Password != null && pass != Program.Password)))
            {
                t.Error(18456, 14, $"Login failed for user '{user}'.");
                Send(0x04, t.Finish()); return false;
            }
            if (reqPacket >= 512 && reqPacket <= 32767) packetSize = reqPacket;
            if (string.IsNullOrEmpty(db)) db = "master";
            try { Sql.Open(db, integrated ? Environment.UserName : user, app, host); }
            catch (SqlError e)
            {
                t.Error(e.Number, 11, e.Message);
                t.Error(18456, 14, $"Login failed for user '{user}'.");
                Send(0x04, t.Finish()); return false;
            }
            t.EnvChange(1, Sql.Database, "master");
            // SQL Server reports the collation of the database it connects to, but here the same
            // fixed collation bytes are sent for every database.
            t.EnvChange(7, TdsType.Collation, new byte[0]);
            t.EnvChange(2, "us_english", "");
            var la = new TdsWriter();
            // SQL Server's LOGINACK answers with the TDS version it negotiated with the client and
            // reports its real build, but here the TDS version and server version bytes are fixed,
            // whatever version the client asked for in LOGIN7.
            la.Byte(1); la.Bytes(new byte[] { 0x74, 0x00, 0x00, 0x04 }); la.BVarchar("Microsoft SQL Server"); la.Bytes(new byte[] { 15, 0, 0x07, 0xD0 });
            t.Raw(new byte[] { 0xAD }); t.W.UShort((ushort)la.Length); t.W.Bytes(la.Ms.ToArray());
            t.EnvChange(4, packetSize.ToString(), "4096");
            Send(0x04, t.Finish());
            return true;
        }

        /// <summary>
        /// SQL Server reads the ALL_HEADERS block, including the transaction descriptor and
        /// outstanding request count, but here only its total length is used to skip it.
        /// </summary>
        static int SkipAllHeaders(byte[] d) => d.Length >= 4 ? BitConverter.ToInt32(d, 0) : 0;

        byte[] Batch(byte[] d)
        {
            string sql = Encoding.Unicode.GetString(d, SkipAllHeaders(d), d.Length - SkipAllHeaders(d));
            if (Program.Trace) Log($"[{spid}] batch: {sql}");
            var t = new TokenStream();
            bool wasTran = Sql.InTransaction;
            Sql.ExecuteBatch(sql, t, null);
            TranEnv(t, wasTran);
            return t.Finish();
        }

        void TranEnv(TokenStream t, bool was)
        {
            var desc = BitConverter.GetBytes((long)spid);
            if (!was && Sql.InTransaction) t.EnvChange(8, desc, new byte[0]);
            else if (was && !Sql.InTransaction) t.EnvChange(Sql.LastEndWasRollback ? (byte)10 : (byte)9, new byte[0], desc);
        }

        byte[] TransactionManager(byte[] d)
        {
            var r = new TdsReader(d, SkipAllHeaders(d));
            int req = r.UShort();
            var t = new TokenStream();
            bool was = Sql.InTransaction;
            try
            {
                switch (req)
                {
                    // SQL Server applies the isolation level and name sent with a begin request,
                    // but here any further bytes are not read and a plain BEGIN TRANSACTION runs.
                    case 5: Sql.ExecuteBatch("BEGIN TRANSACTION", t, null, quiet: true); break;
                    case 7: Sql.ExecuteBatch("COMMIT TRANSACTION", t, null, quiet: true); break;
                    case 8:
                        {
                            string name = r.BVarchar();
                            Sql.ExecuteBatch(name.Length > 0 ? "ROLLBACK TRANSACTION [" + name + "]" : "ROLLBACK TRANSACTION", t, null, quiet: true);
                            break;
                        }
                    case 9: { string name = r.BVarchar(); Sql.ExecuteBatch("SAVE TRANSACTION [" + name + "]", t, null, quiet: true); break; }
                    // SQL Server also handles DTC address, propagate and promote requests, but
                    // here every request type other than begin, commit, rollback and save returns
                    // this error.
                    default: t.Error(40000, 16, "Distributed transactions are not supported by this server."); break;
                }
            }
            catch (Exception ex) { t.Error(50000, 16, ex.Message); }
            TranEnv(t, was);
            return t.Finish();
        }

        byte[] Rpc(byte[] d)
        {
            var r = new TdsReader(d, SkipAllHeaders(d));
            var t = new TokenStream();
            while (!r.Eof)
            {
                string proc; int procId = 0;
                int nameLen = r.UShort();
                // SQL Server runs every well-known procedure ID, including the cursor procedures
                // and sp_prepexecrpc, but here only these five get names, and other IDs are passed
                // on as "#" plus the number.
                if (nameLen == 0xFFFF) { procId = r.UShort(); proc = procId switch { 10 => "sp_executesql", 11 => "sp_prepare", 12 => "sp_execute", 13 => "sp_prepexec", 15 => "sp_unprepare", _ => "#" + procId }; }
                else proc = Encoding.Unicode.GetString(r.Bytes(nameLen * 2));
                // SQL Server honours these flags, such as the one that suppresses column metadata,
                // but here they are read and discarded.
                r.UShort(); // option flags
                var pars = new List<RpcParam>();
                while (!r.Eof)
                {
                    byte peek = r.Byte(); r.Pos--;
                    if (peek == 0xFF || peek == 0x80 || peek == 0xFE) { r.Byte(); break; }
                    var p = new RpcParam { Name = r.BVarchar() };
                    byte status = r.Byte();
                    p.Output = (status & 1) != 0;
                    p.Default = (status & 2) != 0;
                    p.Type = TdsType.Read(r);
                    p.Value = p.Type.ReadValue(r);
                    pars.Add(p);
                }
                if (Program.Trace) Log($"[{spid}] rpc {proc}: " + string.Join(", ", pars.Select(p => p.Name + "=" + Values.ToText(p.Value))));
                bool was = Sql.InTransaction;
                t.InProc = true;
                Sql.ExecuteRpc(proc, pars, t);
                t.InProc = false;
                TranEnv(t, was);
            }
            return t.Finish();
        }
    }

    public sealed class RpcParam
    {
        public string Name; public bool Output, Default; public TdsType Type; public object Value;
    }
}
