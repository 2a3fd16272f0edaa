// Stand-in for SQL Server: the TDS 7.4 wire format - packets, the requests a client sends
// (prelogin, login7, SQL batch, RPC sp_executesql, transaction manager, attention) and the tokens sent back.
using System.Buffers.Binary;
using System.Data;
using System.Net.Sockets;
using System.Numerics;
using System.Text;

namespace SqlServerStandIn;

/// <summary>
/// Frames TDS packets in both directions, reads RPC parameters and builds reply tokens for a
/// client. Unlike SQL Server, Send leaves header bytes 4 and 5 (the SPID) at zero in every packet
/// it writes.
/// </summary>
public class TdsPacketStream(NetworkStream net)
{
    public int PacketSize = 4096;
    public bool ResetConnection;

    // Reads one whole message (all packets up to end-of-message); returns its type, or -1 when the client left.
    public int Read(out byte[] payload)
    {
        var ms = new MemoryStream();
        var header = new byte[8];
        int type;
        while (true)
        {
            if (!Fill(header)) { payload = null; return -1; }
            type = header[0];
            // The reset-connection status bit is only recorded in ResetConnection here. SQL Server
            // resets the session state itself before running the message.
            if ((header[1] & 0x08) != 0) ResetConnection = true;
            var body = new byte[BinaryPrimitives.ReadUInt16BigEndian(header.AsSpan(2)) - 8];
            if (!Fill(body)) { payload = null; return -1; }
            ms.Write(body);
            if ((header[1] & 0x01) != 0) break;
        }
        payload = ms.ToArray();
        return type;
    }

    bool Fill(byte[] buf)
    {
        for (int n = 0; n < buf.Length;)
        {
            int r = net.Read(buf, n, buf.Length - n);
            if (r <= 0) return false;
            n += r;
        }
        return true;
    }

    public void Send(byte type, byte[] data)
    {
        int max = PacketSize - 8, off = 0;
        byte id = 1;
        do
        {
            int n = Math.Min(max, data.Length - off);
            var p = new byte[n + 8];
            p[0] = type;
            p[1] = (byte)(off + n >= data.Length ? 1 : 0);
            BinaryPrimitives.WriteUInt16BigEndian(p.AsSpan(2), (ushort)(n + 8));
            p[6] = id++;
            Array.Copy(data, off, p, 8, n);
            net.Write(p);
            off += n;
        } while (off < data.Length);
    }
}

// Reads the little-endian fields of a request.
public class TdsReader(byte[] b, int pos = 0)
{
    public int Pos = pos;
    public bool End => Pos >= b.Length;
    public byte Byte() => b[Pos++];
    public ushort UShort() { var v = BinaryPrimitives.ReadUInt16LittleEndian(b.AsSpan(Pos)); Pos += 2; return v; }
    public int Int() { var v = BinaryPrimitives.ReadInt32LittleEndian(b.AsSpan(Pos)); Pos += 4; return v; }
    public long Long() { var v = BinaryPrimitives.ReadInt64LittleEndian(b.AsSpan(Pos)); Pos += 8; return v; }
    public byte[] Bytes(int n) { var v = b.AsSpan(Pos, n).ToArray(); Pos += n; return v; }
    public string Chars(int n) { var v = Encoding.Unicode.GetString(b, Pos, n * 2); Pos += n * 2; return v; }
    public string BVarChar() => Chars(Byte());
    public void SkipAllHeaders() { if (Pos + 4 <= b.Length) Pos += BinaryPrimitives.ReadInt32LittleEndian(b.AsSpan(Pos)); }
    public string Rest() => Encoding.Unicode.GetString(b, Pos, b.Length - Pos);

    // PLP: total length, then chunks until a zero-length one.
    byte[] Plp()
    {
        ulong total = (ulong)Long();
        if (total == ulong.MaxValue) return null;
        var ms = new MemoryStream();
        for (int n; (n = Int()) > 0;) ms.Write(Bytes(n));
        return ms.ToArray();
    }

    // One RPC parameter: name, status, TYPE_INFO and value.
    public RpcParam Param()
    {
        var p = new RpcParam { Name = BVarChar() };
        Byte(); // status (output parameters are taken as input)
        byte t = Byte();
        p.TdsType = t;
        byte[] raw;
        switch (t)
        {
            case 0x30: raw = Bytes(1); break;                  // tinyint
            case 0x32: raw = Bytes(1); break;                  // bit
            case 0x34: raw = Bytes(2); break;                  // smallint
            case 0x38: case 0x3A: case 0x3B: case 0x7A: raw = Bytes(4); break;
            case 0x3C: case 0x3D: case 0x3E: case 0x7F: raw = Bytes(8); break;
            case 0x26: case 0x68: case 0x6D: case 0x6E: case 0x6F: case 0x24:
                Byte(); { int n = Byte(); raw = n == 0 ? null : Bytes(n); } break;
            case 0x6A: case 0x6C:
                Byte(); Byte(); p.Scale = Byte(); { int n = Byte(); raw = n == 0 ? null : Bytes(n); } break;
            case 0x28: { int n = Byte(); raw = n == 0 ? null : Bytes(n); } break;
            case 0x29: case 0x2A: case 0x2B:
                p.Scale = Byte(); { int n = Byte(); raw = n == 0 ? null : Bytes(n); } break;
            case 0xA7: case 0xAF: case 0xE7: case 0xEF: case 0xA5: case 0xAD:
                {
                    int max = UShort();
                    if (t != 0xA5 && t != 0xAD) Bytes(5);
                    if (max == 0xFFFF) raw = Plp();
                    else { int n = UShort(); raw = n == 0xFFFF ? null : Bytes(n); }
                    break;
                }
            case 0x23: case 0x63: case 0x22:
                {
                    Int();
                    if (t != 0x22) Bytes(5);
                    int n = Int();
                    raw = n == -1 ? null : Bytes(n);
                    break;
                }
            // Parameter types outside this list throw here. SQL Server also accepts other types,
            // such as xml, sql_variant, CLR types and table-valued parameters.
            default: throw new NotSupportedException($"parameter type 0x{t:X2}");
        }
        p.Value = raw == null ? DBNull.Value : Decode(t, raw, p.Scale);
        return p;
    }

    static readonly DateTime Base1900 = new(1900, 1, 1);

    static object Decode(byte t, byte[] r, int scale)
    {
        switch (t)
        {
            case 0x30: case 0x32: case 0x34: case 0x38: case 0x7F: case 0x26:
                long l = r.Length switch { 1 => r[0], 2 => BitConverter.ToInt16(r), 4 => BitConverter.ToInt32(r), _ => BitConverter.ToInt64(r) };
                return t == 0x32 ? l != 0 : r.Length switch { 1 => (object)(short)l, 2 => (short)l, 4 => (int)l, _ => l };
            case 0x68: return r[0] != 0;
            case 0x3B: case 0x3E: case 0x6D: return r.Length == 4 ? BitConverter.ToSingle(r) : BitConverter.ToDouble(r);
            case 0x3C: case 0x7A: case 0x6E:
                long m = r.Length == 4 ? BitConverter.ToInt32(r) : ((long)BitConverter.ToInt32(r, 0) << 32) | BitConverter.ToUInt32(r, 4);
                return m / 10000m;
            case 0x3A: case 0x3D: case 0x6F:
                if (r.Length == 4) return Base1900.AddDays(BitConverter.ToUInt16(r)).AddMinutes(BitConverter.ToUInt16(r, 2));
                // 1/300 s, to the millisecond as timestamp(3) keeps it (so values read back compare equal)
                return Base1900.AddDays(BitConverter.ToInt32(r)).AddMilliseconds(Math.Round(BitConverter.ToUInt32(r, 4) * 10 / 3.0, MidpointRounding.AwayFromZero));
            case 0x6A: case 0x6C:
                var mag = new BigInteger(r.AsSpan(1), isUnsigned: true);
                var d = (decimal)mag / (decimal)BigInteger.Pow(10, scale);
                return r[0] == 1 ? d : -d;
            case 0x28: return DateTime.MinValue.AddDays(r[0] | r[1] << 8 | r[2] << 16);
            case 0x29: case 0x2A: case 0x2B:
                {
                    int tl = r.Length - (t == 0x29 ? 0 : 3) - (t == 0x2B ? 2 : 0);
                    long ticks = 0;
                    for (int i = tl - 1; i >= 0; i--) ticks = ticks * 256 + r[i];
                    ticks *= (long)Math.Pow(10, 7 - scale);
                    if (t == 0x29) return new TimeSpan(ticks);
                    return DateTime.MinValue.AddDays(r[tl] | r[tl + 1] << 8 | r[tl + 2] << 16).AddTicks(ticks);
                }
            case 0x24: return new Guid(r);
            case 0xA7: case 0xAF: case 0x23: return Encoding.Latin1.GetString(r);
            case 0xE7: case 0xEF: case 0x63: return Encoding.Unicode.GetString(r);
            default: return r;
        }
    }
}

public class RpcParam
{
    public string Name;
    public byte TdsType;
    public int Scale;
    public object Value;
}

// A result set as it goes back: column names, kinds and rows.
public class ResultSet
{
    public List<string> Names = new();
    public List<Type> Types = new();
    public List<(int Precision, int Scale)> Numeric = new();
    public List<object[]> Rows = new();
}

// Builds the token stream of one response.
public class TdsWriter
{
    readonly MemoryStream ms = new();
    public static readonly byte[] Collation = { 0x09, 0x04, 0xD0, 0x00, 0x34 };

    public byte[] ToArray() => ms.ToArray();
    void B(byte v) => ms.WriteByte(v);
    void U16(int v) { Span<byte> s = stackalloc byte[2]; BinaryPrimitives.WriteUInt16LittleEndian(s, (ushort)v); ms.Write(s); }
    void I32(int v) { Span<byte> s = stackalloc byte[4]; BinaryPrimitives.WriteInt32LittleEndian(s, v); ms.Write(s); }
    void I64(long v) { Span<byte> s = stackalloc byte[8]; BinaryPrimitives.WriteInt64LittleEndian(s, v); ms.Write(s); }
    void Bytes(byte[] b) => ms.Write(b);
    void BVarChar(string s) { B((byte)s.Length); Bytes(Encoding.Unicode.GetBytes(s)); }
    void UsVarChar(string s) { U16(s.Length); Bytes(Encoding.Unicode.GetBytes(s)); }

    public static byte[] PreloginReply()
    {
        // VERSION, ENCRYPTION (NOT_SUP), INSTOPT, THREADID, MARS, terminator
        var opts = new (byte Token, byte[] Data)[] {
            (0, new byte[] { 10, 0, 0x06, 0x40, 0, 0 }), (1, new byte[] { 2 }), (2, new byte[] { 0 }),
            (3, new byte[4]), (4, new byte[] { 0 }) };
        var ms = new MemoryStream();
        int off = opts.Length * 5 + 1;
        foreach (var o in opts)
        {
            ms.WriteByte(o.Token);
            ms.WriteByte((byte)(off >> 8)); ms.WriteByte((byte)off);
            ms.WriteByte(0); ms.WriteByte((byte)o.Data.Length);
            off += o.Data.Length;
        }
        ms.WriteByte(0xFF);
        foreach (var o in opts) ms.Write(o.Data);
        return ms.ToArray();
    }

    void Token(byte token, TdsWriter inner) { var data = inner.ToArray(); B(token); U16(data.Length); Bytes(data); }

    public void EnvString(byte type, string newValue, string oldValue)
    {
        var w = new TdsWriter(); w.B(type); w.BVarChar(newValue); w.BVarChar(oldValue); Token(0xE3, w);
    }

    public void EnvBytes(byte type, byte[] newValue, byte[] oldValue)
    {
        var w = new TdsWriter(); w.B(type);
        w.B((byte)(newValue?.Length ?? 0)); if (newValue != null) w.Bytes(newValue);
        w.B((byte)(oldValue?.Length ?? 0)); if (oldValue != null) w.Bytes(oldValue);
        Token(0xE3, w);
    }

    public void LoginAck()
    {
        var inner = new TdsWriter();
        inner.B(1);
        inner.Bytes(new byte[] { 0x74, 0x00, 0x00, 0x04 });
        inner.BVarChar("Microsoft SQL Server");
        inner.Bytes(new byte[] { 10, 0, 0x06, 0x40 }); // 10.0.1600
        Token(0xAD, inner);
    }

    public void Info(int number, string message)
    {
        var inner = new TdsWriter();
        inner.I32(number); inner.B(1); inner.B(0);
        inner.UsVarChar(message); inner.BVarChar("STANDIN"); inner.BVarChar(""); inner.I32(1);
        Token(0xAB, inner);
    }

    public void Error(int number, string message)
    {
        var inner = new TdsWriter();
        inner.I32(number); inner.B(1); inner.B(16);
        inner.UsVarChar(message.Length > 4000 ? message[..4000] : message);
        inner.BVarChar("STANDIN"); inner.BVarChar(""); inner.I32(1);
        Token(0xAA, inner);
    }

    public const int DoneMore = 1, DoneError = 2, DoneCount = 0x10, DoneAttn = 0x20;

    public void Done(byte token, int status, int curCmd, long count)
    {
        B(token); U16(status); U16(curCmd); I64(count);
    }

    public void ReturnStatus(int v) { B(0x79); I32(v); }

    // Column kinds sent: INTN, BITN, FLTN, DECIMALN, DATETIMN, GUIDN, NVARCHAR (PLP when long), VARBINARY (PLP when long).
    public void Results(ResultSet rs)
    {
        int n = rs.Names.Count;
        var longCol = new bool[n];
        for (int c = 0; c < n; c++)
            foreach (var row in rs.Rows)
                if (row[c] is string s && s.Length > 4000 || row[c] is byte[] b && b.Length > 8000) longCol[c] = true;
        B(0x81); U16(n);
        for (int c = 0; c < n; c++)
        {
            // Every column is flagged nullable, whereas SQL Server reports each column's actual
            // nullability.
            I32(0); U16(0x0001 | 0x0008); // user type; flags: nullable, updatable unknown
            var t = rs.Types[c];
            if (t == typeof(int)) { B(0x26); B(4); }
            else if (t == typeof(long)) { B(0x26); B(8); }
            else if (t == typeof(short)) { B(0x26); B(2); }
            else if (t == typeof(byte)) { B(0x26); B(1); }
            else if (t == typeof(bool)) { B(0x68); B(1); }
            else if (t == typeof(double)) { B(0x6D); B(8); }
            else if (t == typeof(float)) { B(0x6D); B(4); }
            else if (t == typeof(decimal)) { var (p, s) = rs.Numeric[c]; B(0x6A); B(DecLen(p)); B((byte)p); B((byte)s); }
            else if (t == typeof(DateTime)) { B(0x6F); B(8); }
            else if (t == typeof(Guid)) { B(0x24); B(16); }
            else if (t == typeof(byte[])) { B(0xA5); U16(longCol[c] ? 0xFFFF : 8000); }
            else { B(0xE7); U16(longCol[c] ? 0xFFFF : 8000); Bytes(Collation); }
            BVarChar(rs.Names[c]);
        }
        foreach (var row in rs.Rows)
        {
            B(0xD1);
            for (int c = 0; c < n; c++) Value(rs.Types[c], row[c], rs.Numeric[c], longCol[c]);
        }
    }

    static byte DecLen(int p) => (byte)(p <= 9 ? 5 : p <= 19 ? 9 : p <= 28 ? 13 : 17);

    void Value(Type t, object v, (int Precision, int Scale) num, bool plp)
    {
        bool isNull = v == null || v is DBNull;
        if (t == typeof(string) || t == typeof(byte[]))
        {
            byte[] data = isNull ? null : v as byte[] ?? Encoding.Unicode.GetBytes(v as string ?? Convert.ToString(v, System.Globalization.CultureInfo.InvariantCulture));
            if (plp)
            {
                if (data == null) { I64(-1); return; }
                I64(data.Length);
                if (data.Length > 0) { I32(data.Length); Bytes(data); }
                I32(0);
            }
            else if (data == null) U16(0xFFFF);
            else { U16(data.Length); Bytes(data); }
            return;
        }
        if (isNull) { B(0); return; }
        if (t == typeof(int)) { B(4); I32(Convert.ToInt32(v)); }
        else if (t == typeof(long)) { B(8); I64(Convert.ToInt64(v)); }
        else if (t == typeof(short)) { B(2); U16((ushort)Convert.ToInt16(v)); }
        else if (t == typeof(byte)) { B(1); B(Convert.ToByte(v)); }
        else if (t == typeof(bool)) { B(1); B((byte)(Convert.ToBoolean(v) ? 1 : 0)); }
        else if (t == typeof(double)) { B(8); Bytes(BitConverter.GetBytes(Convert.ToDouble(v))); }
        else if (t == typeof(float)) { B(4); Bytes(BitConverter.GetBytes(Convert.ToSingle(v))); }
        else if (t == typeof(decimal))
        {
            decimal d = Convert.ToDecimal(v);
            var scaled = new BigInteger(decimal.Round(Math.Abs(d) * Pow10(num.Scale)));
            int len = DecLen(num.Precision);
            B((byte)len); B((byte)(d < 0 ? 0 : 1));
            var mag = new byte[len - 1];
            scaled.TryWriteBytes(mag, out _, isUnsigned: true);
            Bytes(mag);
        }
        else if (t == typeof(DateTime))
        {
            var dt = (DateTime)v;
            var days = (int)(dt.Date - new DateTime(1900, 1, 1)).TotalDays;
            int ticks = (int)Math.Round(dt.TimeOfDay.Ticks / (10_000_000 / 300.0));
            if (ticks == 300 * 86400) { days++; ticks = 0; }
            B(8); I32(days); I32(ticks);
        }
        else if (t == typeof(Guid)) { B(16); Bytes(((Guid)v).ToByteArray()); }
    }

    static decimal Pow10(int s) { decimal r = 1; while (s-- > 0) r *= 10; return r; }
}
