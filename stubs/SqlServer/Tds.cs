// Stand-in for SQL Server (TDS) that hands work to MariaDB: the TDS packets, the token
// buffer and the data types (TYPE_INFO and values) in the form System.Data.SqlClient uses.
using System;
using System.Collections.Generic;
using System.Data.SqlTypes;
using System.IO;
using System.Text;

namespace SqlServer
{
    /// <summary>Reads the fields of one TDS message.</summary>
    internal sealed class TdsReader
    {
        private readonly byte[] _data;
        public int Pos;

        public TdsReader(byte[] data) { _data = data; }

        public bool AtEnd { get { return Pos >= _data.Length; } }
        public byte Peek() { return _data[Pos]; }
        public byte Byte() { return _data[Pos++]; }
        public ushort UShort() { ushort v = BitConverter.ToUInt16(_data, Pos); Pos += 2; return v; }
        public int Int() { int v = BitConverter.ToInt32(_data, Pos); Pos += 4; return v; }
        public uint UInt() { uint v = BitConverter.ToUInt32(_data, Pos); Pos += 4; return v; }
        public long Long() { long v = BitConverter.ToInt64(_data, Pos); Pos += 8; return v; }
        public byte[] Bytes(int n) { var b = new byte[n]; Array.Copy(_data, Pos, b, 0, n); Pos += n; return b; }
        public string Ucs2(int chars) { string s = Encoding.Unicode.GetString(_data, Pos, chars * 2); Pos += chars * 2; return s; }
        public string BVarChar() { return Ucs2(Byte()); }
        public string UsVarChar() { return Ucs2(UShort()); }

        /// <summary>A UCS-2 string at an offset of the message (LOGIN7 fields).</summary>
        public string Ucs2At(int offset, int chars) { return Encoding.Unicode.GetString(_data, offset, chars * 2); }
        public byte[] Raw { get { return _data; } }

        /// <summary>Skips the ALL_HEADERS block that batches and RPC requests start with.</summary>
        public void SkipAllHeaders()
        {
            if (_data.Length >= 4)
            {
                int total = BitConverter.ToInt32(_data, 0);
                if (total >= 4 && total <= _data.Length) Pos = total;
            }
        }
    }

    /// <summary>Builds a response message token by token.</summary>
    internal sealed class TdsWriter
    {
        private readonly MemoryStream _buf = new MemoryStream();

        public void Byte(byte v) { _buf.WriteByte(v); }
        public void UShort(int v) { Bytes(BitConverter.GetBytes((ushort)v)); }
        public void Int(int v) { Bytes(BitConverter.GetBytes(v)); }
        public void UInt(uint v) { Bytes(BitConverter.GetBytes(v)); }
        public void Long(long v) { Bytes(BitConverter.GetBytes(v)); }
        public void Bytes(byte[] b) { _buf.Write(b, 0, b.Length); }
        public void BVarChar(string s) { s = s ?? ""; Byte((byte)s.Length); Bytes(Encoding.Unicode.GetBytes(s)); }
        public void UsVarChar(string s) { s = s ?? ""; UShort(s.Length); Bytes(Encoding.Unicode.GetBytes(s)); }
        public int Length { get { return (int)_buf.Length; } }
        public byte[] ToArray() { return _buf.ToArray(); }
        public void Clear() { _buf.SetLength(0); }
        public void Truncate(int length) { _buf.SetLength(length); _buf.Position = length; }

        /// <summary>Sends the buffer as one message of tabular-result packets (type 0x04).</summary>
        public void Send(Stream stream, int packetSize, byte type = 0x04)
        {
            byte[] data = _buf.ToArray();
            int max = packetSize - 8, pos = 0;
            byte id = 1;
            do
            {
                int n = Math.Min(max, data.Length - pos);
                bool last = pos + n >= data.Length;
                var packet = new byte[n + 8];
                // Bytes 4-5 (SPID) and 7 (window) of each packet header are left zero in this
                // stub, whereas SQL Server puts the session's SPID in bytes 4-5.
                packet[0] = type;
                packet[1] = (byte)(last ? 1 : 0);
                packet[2] = (byte)((n + 8) >> 8);
                packet[3] = (byte)(n + 8);
                packet[6] = id++;
                Array.Copy(data, pos, packet, 8, n);
                stream.Write(packet, 0, packet.Length);
                pos += n;
            } while (pos < data.Length);
            stream.Flush();
            Clear();
        }

        // ---- tokens ----
        public void Done(byte token, int status, int curCmd, long count)
        {
            Byte(token); UShort(status); UShort(curCmd); Long(count);
        }

        public void Error(int number, byte state, byte cls, string message, string proc)
        {
            var t = new TdsWriter();
            t.Int(number); t.Byte(state); t.Byte(cls); t.UsVarChar(message);
            // The server name is fixed and the line number is always 1 here, whereas SQL Server
            // reports its own server name and the line of the batch that raised the error.
            t.BVarChar("PRD"); t.BVarChar(proc ?? ""); t.Int(1);
            Byte(0xAA); UShort(t.Length); Bytes(t.ToArray());
        }

        public void EnvChange(byte type, string newValue, string oldValue)
        {
            var t = new TdsWriter();
            t.Byte(type); t.BVarChar(newValue); t.BVarChar(oldValue);
            Byte(0xE3); UShort(t.Length); Bytes(t.ToArray());
        }
    }

    /// <summary>A SQL Server data type as TYPE_INFO describes it, with its values read and written.</summary>
    internal sealed class TdsType
    {
        /// <summary>Latin1_General_CI_AS, the collation announced at login and sent with every string.</summary>
        public static readonly byte[] Collation = { 0x09, 0x04, 0xD0, 0x00, 0x34 };
        private static readonly DateTime Base1900 = new DateTime(1900, 1, 1);

        public byte Id;
        public int Len;
        public byte Prec, Scale;
        public byte[] Coll;
        public bool Plp { get { return Len == 0xFFFF && IsUShortLen(Id) || Id == 0xF1; } }

        private static bool IsUShortLen(byte id) { return id == 0xA5 || id == 0xA7 || id == 0xAD || id == 0xAF || id == 0xE7 || id == 0xEF; }
        private static bool IsLongLen(byte id) { return id == 0x22 || id == 0x23 || id == 0x63; }
        private static bool IsByteLen(byte id)
        {
            return id == 0x24 || id == 0x26 || id == 0x68 || id == 0x6D || id == 0x6E || id == 0x6F
                || id == 0x6A || id == 0x6C || id == 0x37 || id == 0x3F || id == 0x28 || id == 0x29 || id == 0x2A || id == 0x2B;
        }
        private static int FixedLen(byte id)
        {
            switch (id)
            {
                case 0x1F: return 0;
                case 0x30: case 0x32: return 1;
                case 0x34: return 2;
                case 0x38: case 0x3A: case 0x3B: case 0x7A: return 4;
                case 0x3C: case 0x3D: case 0x3E: case 0x7F: return 8;
                default: return -1;
            }
        }

        // ---- the types the stand-in sends ----
        public static TdsType IntN(int len) { return new TdsType { Id = 0x26, Len = len }; }
        public static TdsType Bit() { return new TdsType { Id = 0x68, Len = 1 }; }
        public static TdsType Decimal(int prec, int scale)
        {
            prec = Math.Max(1, Math.Min(38, prec));
            return new TdsType { Id = 0x6A, Len = 17, Prec = (byte)prec, Scale = (byte)Math.Min(scale, prec) };
        }
        public static TdsType Money() { return new TdsType { Id = 0x6E, Len = 8 }; }
        public static TdsType Float(int len) { return new TdsType { Id = 0x6D, Len = len }; }
        public static TdsType DateTime() { return new TdsType { Id = 0x6F, Len = 8 }; }
        public static TdsType Time() { return new TdsType { Id = 0x29, Len = 5, Scale = 7 }; }
        public static TdsType Guid() { return new TdsType { Id = 0x24, Len = 16 }; }
        /// <summary>
        /// Every nvarchar type sent here carries the fixed Latin1_General_CI_AS collation, whereas
        /// SQL Server sends the collation of the column or parameter itself.
        /// </summary>
        public static TdsType NVarChar(long chars) { return new TdsType { Id = 0xE7, Len = chars > 0 && chars <= 4000 ? (int)chars * 2 : 0xFFFF, Coll = Collation }; }
        public static TdsType VarBinary(long bytes) { return new TdsType { Id = 0xA5, Len = bytes > 0 && bytes <= 8000 ? (int)bytes : 0xFFFF }; }

        /// <summary>The type an output parameter's value goes back in, from the type the client sent it with.</summary>
        public TdsType ForOutput()
        {
            switch (Id)
            {
                case 0x30: return IntN(1);
                case 0x34: return IntN(2);
                case 0x38: return IntN(4);
                case 0x7F: return IntN(8);
                case 0x26: return IntN(Len);
                case 0x32: case 0x68: return Bit();
                case 0x37: case 0x3F: case 0x6A: case 0x6C: return Decimal(Prec, Scale);
                case 0x3C: case 0x7A: case 0x6E: return Money();
                case 0x3B: return Float(4);
                case 0x3E: return Float(8);
                case 0x6D: return Float(Len);
                case 0x3A: case 0x3D: case 0x6F: case 0x28: case 0x2A: case 0x2B: return DateTime();
                case 0x29: return Time();
                case 0x24: return Guid();
                case 0xA5: case 0xAD: case 0x22: return VarBinary(0xFFFF);
                default: return NVarChar(0);
            }
        }

        /// <summary>Reads a TYPE_INFO (as in an RPC parameter).</summary>
        public static TdsType Read(TdsReader r)
        {
            var t = new TdsType { Id = r.Byte() };
            if (FixedLen(t.Id) >= 0) t.Len = FixedLen(t.Id);
            else if (t.Id == 0x28) t.Len = 3;
            else if (t.Id == 0x29 || t.Id == 0x2A || t.Id == 0x2B) t.Scale = r.Byte();
            else if (t.Id == 0x6A || t.Id == 0x6C || t.Id == 0x37 || t.Id == 0x3F) { t.Len = r.Byte(); t.Prec = r.Byte(); t.Scale = r.Byte(); }
            else if (IsByteLen(t.Id)) t.Len = r.Byte();
            else if (IsUShortLen(t.Id))
            {
                t.Len = r.UShort();
                if (t.Id == 0xA7 || t.Id == 0xAF || t.Id == 0xE7 || t.Id == 0xEF) t.Coll = r.Bytes(5);
            }
            else if (IsLongLen(t.Id))
            {
                t.Len = r.Int();
                if (t.Id != 0x22) t.Coll = r.Bytes(5);
            }
            else if (t.Id == 0xF1)
            {
                if (r.Byte() != 0) { r.BVarChar(); r.BVarChar(); r.UsVarChar(); }
            }
            else throw new NotSupportedException("Type 0x" + t.Id.ToString("X2") + " is not supported by the stand-in.");
            return t;
        }

        public void WriteInfo(TdsWriter w)
        {
            w.Byte(Id);
            if (Id == 0x6A) { w.Byte((byte)Len); w.Byte(Prec); w.Byte(Scale); }
            else if (Id == 0x29) w.Byte(Scale);
            else if (IsByteLen(Id)) w.Byte((byte)Len);
            else if (IsUShortLen(Id)) { w.UShort(Len); if (Coll != null) w.Bytes(Coll); }
        }

        /// <summary>Reads a value of this type; DBNull for NULL.</summary>
        public object ReadValue(TdsReader r)
        {
            byte[] b;
            if (Plp)
            {
                ulong total = (ulong)r.Long();
                if (total == ulong.MaxValue) return DBNull.Value;
                var ms = new MemoryStream();
                for (int n = r.Int(); n > 0; n = r.Int()) { var chunk = r.Bytes(n); ms.Write(chunk, 0, n); }
                b = ms.ToArray();
            }
            else if (IsUShortLen(Id))
            {
                int n = r.UShort();
                if (n == 0xFFFF) return DBNull.Value;
                b = r.Bytes(n);
            }
            else if (IsLongLen(Id))
            {
                int n = r.Int();
                if (n == -1) return DBNull.Value;
                b = r.Bytes(n);
            }
            else if (FixedLen(Id) >= 0) b = r.Bytes(FixedLen(Id));
            else
            {
                int n = r.Byte();
                if (n == 0) return DBNull.Value;
                b = r.Bytes(n);
            }
            return Decode(b);
        }

        private object Decode(byte[] b)
        {
            switch (Id)
            {
                case 0x1F: return DBNull.Value;
                case 0x30: case 0x32: case 0x34: case 0x38: case 0x7F: case 0x26:
                    if (Id == 0x32) return b[0] != 0;
                    return b.Length == 1 ? (object)b[0] : b.Length == 2 ? (object)BitConverter.ToInt16(b, 0)
                        : b.Length == 4 ? (object)BitConverter.ToInt32(b, 0) : BitConverter.ToInt64(b, 0);
                case 0x68: return b[0] != 0;
                case 0x3B: case 0x3E: case 0x6D:
                    return b.Length == 4 ? (object)BitConverter.ToSingle(b, 0) : BitConverter.ToDouble(b, 0);
                case 0x3C: case 0x7A: case 0x6E:
                    long money = b.Length == 4 ? BitConverter.ToInt32(b, 0)
                        : ((long)BitConverter.ToInt32(b, 0) << 32) | BitConverter.ToUInt32(b, 4);
                    return money / 10000m;
                case 0x37: case 0x3F: case 0x6A: case 0x6C:
                    var data = new int[4];
                    var mant = new byte[16];
                    Array.Copy(b, 1, mant, 0, b.Length - 1);
                    for (int i = 0; i < 4; i++) data[i] = BitConverter.ToInt32(mant, i * 4);
                    return new SqlDecimal(Prec, Scale, b[0] == 1, data).Value;
                case 0x3A: case 0x3D: case 0x6F:
                    if (b.Length == 4) return Base1900.AddDays(BitConverter.ToUInt16(b, 0)).AddMinutes(BitConverter.ToUInt16(b, 2));
                    return Base1900.AddDays(BitConverter.ToInt32(b, 0)).AddTicks((long)Math.Round(BitConverter.ToUInt32(b, 4) * (TimeSpan.TicksPerSecond / 300.0)));
                case 0x28: return new DateTime(Date3(b, 0) * TimeSpan.TicksPerDay);
                case 0x29: return new TimeSpan(TimeTicks(b, 0, b.Length));
                case 0x2A: return new DateTime(Date3(b, b.Length - 3) * TimeSpan.TicksPerDay + TimeTicks(b, 0, b.Length - 3));
                case 0x2B:
                    var utc = new DateTime(Date3(b, b.Length - 5) * TimeSpan.TicksPerDay + TimeTicks(b, 0, b.Length - 5));
                    return utc.AddMinutes(BitConverter.ToInt16(b, b.Length - 2));
                case 0x24: return new Guid(b).ToString();
                case 0xE7: case 0xEF: case 0x63: case 0xF1:
                    return Encoding.Unicode.GetString(b).TrimStart('\uFEFF');
                // Varchar and text values are decoded with code page 1252 (or Latin-1), whatever
                // collation was read into Coll, whereas SQL Server uses the code page of the
                // value's collation.
                case 0xA7: case 0xAF: case 0x23: return CodePage().GetString(b);
                default: return b;
            }
        }

        private static long Date3(byte[] b, int at) { return b[at] | b[at + 1] << 8 | b[at + 2] << 16; }

        private long TimeTicks(byte[] b, int at, int n)
        {
            long v = 0;
            for (int i = n - 1; i >= 0; i--) v = v << 8 | b[at + i];
            for (int s = Scale; s < 7; s++) v *= 10;
            return v;
        }

        private Encoding CodePage()
        {
            try { return Encoding.GetEncoding(1252); } catch { return Encoding.GetEncoding(28591); }
        }

        /// <summary>Writes a value of this type (one of the types the stand-in sends).</summary>
        public void WriteValue(TdsWriter w, object v)
        {
            bool isNull = v == null || v is DBNull;
            if (Plp)
            {
                if (isNull) { w.Long(-1); return; }
                byte[] b = Id == 0xA5 ? (byte[])v : Encoding.Unicode.GetBytes(Text(v));
                w.Long(b.Length);
                if (b.Length > 0) { w.Int(b.Length); w.Bytes(b); }
                w.Int(0);
                return;
            }
            if (Id == 0xE7 || Id == 0xA5)
            {
                if (isNull) { w.UShort(0xFFFF); return; }
                byte[] b = Id == 0xA5 ? (byte[])v : Encoding.Unicode.GetBytes(Text(v));
                w.UShort(b.Length); w.Bytes(b);
                return;
            }
            if (isNull) { w.Byte(0); return; }
            switch (Id)
            {
                case 0x26:
                    w.Byte((byte)Len);
                    long n = Convert.ToInt64(v);
                    if (Len == 1) w.Byte((byte)n); else if (Len == 2) w.UShort((int)n); else if (Len == 4) w.Int((int)n); else w.Long(n);
                    break;
                case 0x68: w.Byte(1); w.Byte((byte)(Convert.ToBoolean(v) ? 1 : 0)); break;
                case 0x6D:
                    w.Byte((byte)Len);
                    if (Len == 4) w.Bytes(BitConverter.GetBytes(Convert.ToSingle(v))); else w.Bytes(BitConverter.GetBytes(Convert.ToDouble(v)));
                    break;
                case 0x6E:
                    long m = (long)Math.Round(Convert.ToDecimal(v) * 10000m);
                    w.Byte(8); w.Int((int)(m >> 32)); w.UInt((uint)m);
                    break;
                case 0x6A:
                    var sd = SqlDecimal.ConvertToPrecScale(new SqlDecimal(Convert.ToDecimal(v)), Prec, Scale);
                    w.Byte(17); w.Byte((byte)(sd.IsPositive ? 1 : 0));
                    foreach (int part in sd.Data) w.Int(part);
                    break;
                case 0x6F:
                    DateTime dt = Convert.ToDateTime(v);
                    // Dates before 1753-01-01 are moved up to that date in this stub, whereas SQL
                    // Server's datetime cannot hold them and raises an out-of-range error instead
                    // of changing the value.
                    if (dt < new DateTime(1753, 1, 1)) dt = new DateTime(1753, 1, 1);
                    int days = (dt.Date - Base1900).Days;
                    long t300 = (long)Math.Round(dt.TimeOfDay.Ticks / (TimeSpan.TicksPerSecond / 300.0));
                    if (t300 >= 300L * 86400) { days++; t300 = 0; }
                    w.Byte(8); w.Int(days); w.UInt((uint)t300);
                    break;
                case 0x29:
                    long ticks = v is TimeSpan ? ((TimeSpan)v).Ticks : Convert.ToDateTime(v).TimeOfDay.Ticks;
                    w.Byte(5);
                    for (int i = 0; i < 5; i++) w.Byte((byte)(ticks >> (8 * i)));
                    break;
                case 0x24:
                    w.Byte(16); w.Bytes((v is Guid ? (Guid)v : new Guid(Text(v))).ToByteArray());
                    break;
                default: throw new NotSupportedException("Type 0x" + Id.ToString("X2"));
            }
        }

        private static string Text(object v)
        {
            if (v is string) return (string)v;
            if (v is byte[]) return Encoding.UTF8.GetString((byte[])v);
            if (v is DateTime) return ((DateTime)v).ToString("yyyy-MM-dd HH:mm:ss");
            return Convert.ToString(v, System.Globalization.CultureInfo.InvariantCulture);
        }
    }
}
