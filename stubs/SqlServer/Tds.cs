// Part of the SQL Server stand-in (see Program.cs): TDS 7.4 packets, tokens and data types.
using System.Numerics;
using System.Net.Sockets;
using System.Text;

namespace SqlServerStandIn;

enum Kind { Bit, Int1, Int2, Int4, Int8, Decimal, Float4, Float8, Money, DateTime, SmallDateTime, Date, Time, DateTime2, DateTimeOffset, NVarChar, NVarMax, VarChar, VarBin, VarBinMax, Guid, Null }

/// <summary>Declared type of a column or parameter.</summary>
class TypeInfo
{
    public Kind Kind;
    public byte Prec = 38, Scale;
    public bool Plp;
    public override string ToString() => Kind.ToString();

    public static TypeInfo For(object v)
    {
        return v switch
        {
            bool => new TypeInfo { Kind = Kind.Bit },
            byte => new TypeInfo { Kind = Kind.Int1 },
            short => new TypeInfo { Kind = Kind.Int2 },
            int => new TypeInfo { Kind = Kind.Int4 },
            long => new TypeInfo { Kind = Kind.Int8 },
            decimal d => new TypeInfo { Kind = Kind.Decimal, Prec = 38, Scale = (byte)d.Scale },
            float => new TypeInfo { Kind = Kind.Float4 },
            double => new TypeInfo { Kind = Kind.Float8 },
            DateTime => new TypeInfo { Kind = Kind.DateTime },
            DateOnly => new TypeInfo { Kind = Kind.Date },
            TimeSpan => new TypeInfo { Kind = Kind.Time },
            DateTimeOffset => new TypeInfo { Kind = Kind.DateTimeOffset },
            Guid => new TypeInfo { Kind = Kind.Guid },
            byte[] b => new TypeInfo { Kind = b.Length > 8000 ? Kind.VarBinMax : Kind.VarBin },
            string s => new TypeInfo { Kind = s.Length > 4000 ? Kind.NVarMax : Kind.NVarChar },
            _ => new TypeInfo { Kind = Kind.NVarChar },
        };
    }
}

class TdsBuf
{
    public MemoryStream Ms = new();
    public int LastDone = -1;
    public void B(byte b) => Ms.WriteByte(b);
    public void U16(int v) { B((byte)v); B((byte)(v >> 8)); }
    public void I32(int v) { U16(v & 0xFFFF); U16((v >> 16) & 0xFFFF); }
    public void I64(long v) { I32((int)v); I32((int)(v >> 32)); }
    public void Bytes(byte[] b) => Ms.Write(b, 0, b.Length);
    public void Ucs(string s) => Bytes(Encoding.Unicode.GetBytes(s));
    public void BVarChar(string s) { s ??= ""; if (s.Length > 255) s = s[..255]; B((byte)s.Length); Ucs(s); }
    public void USVarChar(string s) { s ??= ""; U16(s.Length); Ucs(s); }
    public int Pos => (int)Ms.Position;
    public void PatchU16(int pos, int v) { var save = Ms.Position; Ms.Position = pos; U16(v); Ms.Position = save; }

    public static readonly byte[] Collation = { 0x0A, 0x0C, 0xD0, 0x00, 0x00 }; // Modern_Spanish_CI_AS, LCID 3082

    // ---- tokens
    public void Done(byte token, int status, int curCmd, long rows)
    {
        LastDone = Pos;
        B(token); U16(status | 0x01); U16(curCmd); I64(rows);
    }
    public void FinishDone()
    {
        if (LastDone < 0) Done(0xFD, 0, 0, 0);
        var save = Ms.Position; Ms.Position = LastDone + 1;
        int lo = Ms.ReadByte(); Ms.Position = LastDone + 1; B((byte)(lo & ~1)); Ms.Position = save;
    }
    public void EnvChange(byte type, string nv, string ov)
    {
        B(0xE3); int p = Pos; U16(0); B(type); BVarChar(nv); BVarChar(ov); PatchU16(p, Pos - p - 2);
    }
    public void EnvChangeBytes(byte type, byte[] nv, byte[] ov)
    {
        B(0xE3); int p = Pos; U16(0); B(type);
        B((byte)(nv?.Length ?? 0)); if (nv != null) Bytes(nv);
        B((byte)(ov?.Length ?? 0)); if (ov != null) Bytes(ov);
        PatchU16(p, Pos - p - 2);
    }
    public void Message(bool error, int number, int state, int cls, string text, string proc = "", int line = 1)
    {
        B(error ? (byte)0xAA : (byte)0xAB); int p = Pos; U16(0);
        I32(number); B((byte)state); B((byte)cls); USVarChar(text); BVarChar("FENLEREN"); BVarChar(proc); I32(line);
        PatchU16(p, Pos - p - 2);
    }

    public void WriteTypeInfo(TypeInfo t)
    {
        switch (t.Kind)
        {
            case Kind.Bit: B(0x68); B(1); break;
            case Kind.Int1: B(0x26); B(1); break;
            case Kind.Int2: B(0x26); B(2); break;
            case Kind.Int4: B(0x26); B(4); break;
            case Kind.Int8: B(0x26); B(8); break;
            case Kind.Decimal: B(0x6A); B(17); B(t.Prec); B(t.Scale); break;
            case Kind.Money: B(0x6E); B(8); break;
            case Kind.Float4: B(0x6D); B(4); break;
            case Kind.Float8: B(0x6D); B(8); break;
            case Kind.DateTime: B(0x6F); B(8); break;
            case Kind.SmallDateTime: B(0x6F); B(8); break;
            case Kind.Date: B(0x28); break;
            case Kind.Time: B(0x29); B(7); break;
            case Kind.DateTime2: B(0x2A); B(7); break;
            case Kind.DateTimeOffset: B(0x2B); B(7); break;
            case Kind.Guid: B(0x24); B(16); break;
            case Kind.VarBin: B(0xA5); U16(8000); break;
            case Kind.VarBinMax: B(0xA5); U16(0xFFFF); break;
            case Kind.NVarMax: B(0xE7); U16(0xFFFF); Bytes(Collation); break;
            default: B(0xE7); U16(8000); Bytes(Collation); break;
        }
    }

    public void WriteValue(TypeInfo t, object v)
    {
        bool nul = v == null || v is DBNull;
        switch (t.Kind)
        {
            case Kind.Bit:
                if (nul) { B(0); break; }
                B(1); B(Conv.ToBool(v) ? (byte)1 : (byte)0); break;
            case Kind.Int1: case Kind.Int2: case Kind.Int4: case Kind.Int8:
                {
                    if (nul) { B(0); break; }
                    long l = Convert.ToInt64(v is bool bb ? (bb ? 1 : 0) : v);
                    int n = t.Kind == Kind.Int1 ? 1 : t.Kind == Kind.Int2 ? 2 : t.Kind == Kind.Int4 ? 4 : 8;
                    B((byte)n); for (int i = 0; i < n; i++) B((byte)(l >> (8 * i)));
                    break;
                }
            case Kind.Decimal:
                {
                    if (nul) { B(0); break; }
                    decimal d = Convert.ToDecimal(v is bool bb ? (bb ? 1 : 0) : v);
                    d = Math.Round(d, t.Scale, MidpointRounding.AwayFromZero);
                    string s = Math.Abs(d).ToString("F" + t.Scale, System.Globalization.CultureInfo.InvariantCulture).Replace(".", "");
                    var mag = BigInteger.Parse(s);
                    B(17); B(d < 0 ? (byte)0 : (byte)1);
                    var mb = mag.ToByteArray(); var buf = new byte[16];
                    Array.Copy(mb, buf, Math.Min(16, mb.Length)); Bytes(buf);
                    break;
                }
            case Kind.Money:
                {
                    if (nul) { B(0); break; }
                    long m = (long)Math.Round(Convert.ToDecimal(v) * 10000m);
                    B(8); I32((int)(m >> 32)); I32((int)m); break;
                }
            case Kind.Float4:
                if (nul) { B(0); break; }
                B(4); Bytes(BitConverter.GetBytes(Convert.ToSingle(v))); break;
            case Kind.Float8:
                if (nul) { B(0); break; }
                B(8); Bytes(BitConverter.GetBytes(Convert.ToDouble(v))); break;
            case Kind.DateTime: case Kind.SmallDateTime:
                {
                    if (nul) { B(0); break; }
                    DateTime dt = Conv.ToDateTime(v);
                    int days = (int)(dt.Date - new DateTime(1900, 1, 1)).TotalDays;
                    long ticks = (long)Math.Round(dt.TimeOfDay.Ticks / 10000.0 * 0.3);
                    if (ticks >= 300L * 86400) { ticks = 0; days++; }
                    B(8); I32(days); I32((int)ticks); break;
                }
            case Kind.Date:
                {
                    if (nul) { B(0); break; }
                    DateTime dt = Conv.ToDateTime(v);
                    int days = (int)(dt.Date - DateTime.MinValue).TotalDays;
                    B(3); B((byte)days); B((byte)(days >> 8)); B((byte)(days >> 16)); break;
                }
            case Kind.Time:
                {
                    if (nul) { B(0); break; }
                    long ticks = v is TimeSpan ts ? ts.Ticks : Conv.ToDateTime(v).TimeOfDay.Ticks;
                    B(5); for (int i = 0; i < 5; i++) B((byte)(ticks >> (8 * i))); break;
                }
            case Kind.DateTime2:
            case Kind.DateTimeOffset:
                {
                    if (nul) { B(0); break; }
                    DateTime dt = v is DateTimeOffset dto ? dto.UtcDateTime : Conv.ToDateTime(v);
                    long ticks = dt.TimeOfDay.Ticks;
                    int days = (int)(dt.Date - DateTime.MinValue).TotalDays;
                    B(t.Kind == Kind.DateTime2 ? (byte)8 : (byte)10);
                    for (int i = 0; i < 5; i++) B((byte)(ticks >> (8 * i)));
                    B((byte)days); B((byte)(days >> 8)); B((byte)(days >> 16));
                    if (t.Kind == Kind.DateTimeOffset) U16(v is DateTimeOffset o ? (int)o.Offset.TotalMinutes : 0);
                    break;
                }
            case Kind.Guid:
                if (nul) { B(0); break; }
                B(16); Bytes(v is Guid g ? g.ToByteArray() : Guid.Parse(v.ToString()).ToByteArray()); break;
            case Kind.VarBin:
                {
                    if (nul) { U16(0xFFFF); break; }
                    var b = Conv.ToBytes(v); U16(b.Length); Bytes(b); break;
                }
            case Kind.VarBinMax:
                {
                    if (nul) { I64(-1); break; }
                    var b = Conv.ToBytes(v); I64(b.Length); if (b.Length > 0) { I32(b.Length); Bytes(b); } I32(0); break;
                }
            case Kind.NVarMax:
                {
                    if (nul) { I64(-1); break; }
                    var b = Encoding.Unicode.GetBytes(Conv.ToStr(v)); I64(b.Length); if (b.Length > 0) { I32(b.Length); Bytes(b); } I32(0); break;
                }
            default:
                {
                    if (nul) { U16(0xFFFF); break; }
                    var b = Encoding.Unicode.GetBytes(Conv.ToStr(v)); U16(b.Length); Bytes(b); break;
                }
        }
    }

    public void ColMetadata(IList<(string name, TypeInfo type)> cols)
    {
        B(0x81); U16(cols.Count);
        foreach (var (name, type) in cols)
        {
            I32(type.Kind == Kind.VarBin && name.Equals("Version", StringComparison.OrdinalIgnoreCase) ? 0 : 0);
            U16(0x0009);
            WriteTypeInfo(type);
            BVarChar(name);
        }
    }
}

static class Conv
{
    public static bool ToBool(object v) => v switch { bool b => b, string s => s == "1" || s.Equals("true", StringComparison.OrdinalIgnoreCase), _ => Convert.ToInt64(v) != 0 };
    public static DateTime ToDateTime(object v) => v switch
    {
        DateTime d => d,
        DateOnly d => d.ToDateTime(TimeOnly.MinValue),
        DateTimeOffset o => o.DateTime,
        string s => DateTime.Parse(s, System.Globalization.CultureInfo.InvariantCulture),
        _ => Convert.ToDateTime(v)
    };
    public static byte[] ToBytes(object v) => v switch
    {
        byte[] b => b,
        string s => Encoding.Unicode.GetBytes(s),
        long l => BitConverter.GetBytes(l).Reverse().ToArray(),
        int i => BitConverter.GetBytes(i).Reverse().ToArray(),
        Guid g => g.ToByteArray(),
        _ => Encoding.UTF8.GetBytes(v.ToString())
    };
    public static string ToStr(object v) => v switch
    {
        string s => s,
        bool b => b ? "1" : "0",
        DateTime d => d.ToString("yyyy-MM-dd HH:mm:ss.fff"),
        decimal d => d.ToString(System.Globalization.CultureInfo.InvariantCulture),
        double d => d.ToString(System.Globalization.CultureInfo.InvariantCulture),
        byte[] b => "0x" + Convert.ToHexString(b),
        _ => Convert.ToString(v, System.Globalization.CultureInfo.InvariantCulture)
    };
}

/// <summary>Reads TDS values out of a client message.</summary>
class TdsReader
{
    public byte[] D; public int P;
    public TdsReader(byte[] d, int p = 0) { D = d; P = p; }
    public bool Eof => P >= D.Length;
    public byte B() => D[P++];
    public int U16() { int v = D[P] | (D[P + 1] << 8); P += 2; return v; }
    public int I32() { int v = BitConverter.ToInt32(D, P); P += 4; return v; }
    public long I64() { long v = BitConverter.ToInt64(D, P); P += 8; return v; }
    public byte[] Bytes(int n) { var b = new byte[n]; Array.Copy(D, P, b, 0, n); P += n; return b; }
    public string Ucs(int chars) { var s = Encoding.Unicode.GetString(D, P, chars * 2); P += chars * 2; return s; }
    public string BVarChar() => Ucs(B());
    public string USVarChar() => Ucs(U16());

    public void SkipAllHeaders()
    {
        if (D.Length - P < 4) return;
        int total = BitConverter.ToInt32(D, P);
        if (total >= 4 && total <= D.Length - P) P += total;
    }

    /// <summary>Reads a TYPE_INFO.</summary>
    public (TypeInfo t, byte raw, int len) ReadTypeInfo()
    {
        byte tp = B(); var t = new TypeInfo(); int len = 0;
        switch (tp)
        {
            case 0x30: t.Kind = Kind.Int1; len = -1; break;
            case 0x34: t.Kind = Kind.Int2; len = -2; break;
            case 0x38: t.Kind = Kind.Int4; len = -4; break;
            case 0x7F: t.Kind = Kind.Int8; len = -8; break;
            case 0x32: t.Kind = Kind.Bit; len = -1; break;
            case 0x3B: t.Kind = Kind.Float4; len = -4; break;
            case 0x3E: t.Kind = Kind.Float8; len = -8; break;
            case 0x3D: t.Kind = Kind.DateTime; len = -8; break;
            case 0x3A: t.Kind = Kind.SmallDateTime; len = -4; break;
            case 0x3C: t.Kind = Kind.Money; len = -8; break;
            case 0x7A: t.Kind = Kind.Money; len = -4; break;
            case 0x1F: t.Kind = Kind.Null; len = 0; break;
            case 0x26: len = B(); t.Kind = len == 1 ? Kind.Int1 : len == 2 ? Kind.Int2 : len == 4 ? Kind.Int4 : Kind.Int8; break;
            case 0x68: len = B(); t.Kind = Kind.Bit; break;
            case 0x6A: case 0x6C: case 0x37: case 0x3F: len = B(); t.Kind = Kind.Decimal; t.Prec = B(); t.Scale = B(); break;
            case 0x6D: len = B(); t.Kind = len == 4 ? Kind.Float4 : Kind.Float8; break;
            case 0x6E: len = B(); t.Kind = Kind.Money; break;
            case 0x6F: len = B(); t.Kind = len == 4 ? Kind.SmallDateTime : Kind.DateTime; break;
            case 0x28: t.Kind = Kind.Date; break;
            case 0x29: t.Kind = Kind.Time; t.Scale = B(); break;
            case 0x2A: t.Kind = Kind.DateTime2; t.Scale = B(); break;
            case 0x2B: t.Kind = Kind.DateTimeOffset; t.Scale = B(); break;
            case 0x24: len = B(); t.Kind = Kind.Guid; break;
            case 0xA7: case 0xAF: len = U16(); P += 5; t.Kind = Kind.VarChar; t.Plp = len == 0xFFFF; break;
            case 0xE7: case 0xEF: len = U16(); P += 5; t.Kind = Kind.NVarChar; t.Plp = len == 0xFFFF; break;
            case 0xA5: case 0xAD: len = U16(); t.Kind = Kind.VarBin; t.Plp = len == 0xFFFF; break;
            case 0x23: len = I32(); P += 5; t.Kind = Kind.VarChar; len = -100; break; // text
            case 0x63: len = I32(); P += 5; t.Kind = Kind.NVarChar; len = -101; break; // ntext
            case 0x22: len = I32(); t.Kind = Kind.VarBin; len = -102; break; // image
            case 0xF1: { byte sch = B(); if (sch != 0) { BVarChar(); BVarChar(); USVarChar(); } t.Kind = Kind.NVarChar; t.Plp = true; break; }
            case 0xF3: t.Kind = Kind.Null; break; // TVP: handled by caller
            default: throw new Exception($"Unsupported TDS type 0x{tp:X2}");
        }
        return (t, tp, len);
    }

    byte[] ReadPlp()
    {
        long total = I64();
        if (total == -1) return null;
        var ms = new MemoryStream();
        while (true) { int n = I32(); if (n == 0) break; ms.Write(D, P, n); P += n; }
        return ms.ToArray();
    }

    public object ReadValue((TypeInfo t, byte raw, int len) ti)
    {
        var t = ti.t;
        int n;
        if (ti.len < 0 && ti.len > -100) n = -ti.len;
        else if (ti.len <= -100)
        {
            // text/ntext/image in RPC: textptr length byte (+ptr+timestamp) then 4-byte length
            int l = I32(); if (l == -1) return DBNull.Value;
            var bytes = Bytes(l);
            return ti.len == -101 ? Encoding.Unicode.GetString(bytes) : ti.len == -100 ? Encoding.Latin1.GetString(bytes) : bytes;
        }
        else if (t.Kind is Kind.NVarChar or Kind.VarChar or Kind.VarBin)
        {
            byte[] bytes;
            if (t.Plp) bytes = ReadPlp();
            else { int l = U16(); bytes = l == 0xFFFF ? null : Bytes(l); }
            if (bytes == null) return DBNull.Value;
            return t.Kind == Kind.NVarChar ? Encoding.Unicode.GetString(bytes) : t.Kind == Kind.VarChar ? Encoding.Latin1.GetString(bytes) : bytes;
        }
        else if (t.Kind == Kind.Null) return DBNull.Value;
        else n = B();
        if (n == 0) return DBNull.Value;
        int start = P; P += n;
        switch (t.Kind)
        {
            case Kind.Bit: return D[start] != 0;
            case Kind.Int1: return (int)D[start];
            case Kind.Int2: return (int)BitConverter.ToInt16(D, start);
            case Kind.Int4: return BitConverter.ToInt32(D, start);
            case Kind.Int8: return BitConverter.ToInt64(D, start);
            case Kind.Float4: return (double)BitConverter.ToSingle(D, start);
            case Kind.Float8: return BitConverter.ToDouble(D, start);
            case Kind.Money:
                if (n == 4) return BitConverter.ToInt32(D, start) / 10000m;
                return (((long)BitConverter.ToInt32(D, start) << 32) | (uint)BitConverter.ToInt32(D, start + 4)) / 10000m;
            case Kind.Decimal:
                {
                    bool pos = D[start] == 1;
                    var mag = new BigInteger(D.AsSpan(start + 1, n - 1), isUnsigned: true);
                    decimal d = (decimal)mag; for (int i = 0; i < t.Scale; i++) d /= 10m;
                    return pos ? d : -d;
                }
            case Kind.DateTime:
                {
                    int days = BitConverter.ToInt32(D, start); uint ticks = BitConverter.ToUInt32(D, start + 4);
                    return new DateTime(1900, 1, 1).AddDays(days).AddTicks((long)Math.Round(ticks * 10000000.0 / 300) );
                }
            case Kind.SmallDateTime:
                return new DateTime(1900, 1, 1).AddDays(BitConverter.ToUInt16(D, start)).AddMinutes(BitConverter.ToUInt16(D, start + 2));
            case Kind.Date:
                return DateTime.MinValue.AddDays(D[start] | (D[start + 1] << 8) | (D[start + 2] << 16));
            case Kind.Time: case Kind.DateTime2: case Kind.DateTimeOffset:
                {
                    int tl = t.Scale <= 2 ? 3 : t.Scale <= 4 ? 4 : 5;
                    long ticks = 0; for (int i = 0; i < tl; i++) ticks |= (long)D[start + i] << (8 * i);
                    for (int i = t.Scale; i < 7; i++) ticks *= 10;
                    if (t.Kind == Kind.Time) return new TimeSpan(ticks);
                    int p = start + tl; int days = D[p] | (D[p + 1] << 8) | (D[p + 2] << 16);
                    var dt = DateTime.MinValue.AddDays(days).AddTicks(ticks);
                    if (t.Kind == Kind.DateTimeOffset) return dt.AddMinutes(BitConverter.ToInt16(D, p + 3));
                    return dt;
                }
            case Kind.Guid: return new Guid(D.AsSpan(start, 16));
        }
        return DBNull.Value;
    }
}

/// <summary>Packet level I/O on one client socket.</summary>
class TdsStream
{
    readonly Stream s;
    public int PacketSize = 4096;
    readonly object wlock = new();
    public TdsStream(Stream s) { this.s = s; }

    void ReadExact(byte[] b, int off, int n)
    {
        while (n > 0) { int r = s.Read(b, off, n); if (r <= 0) throw new EndOfStreamException(); off += r; n -= r; }
    }

    /// <summary>Reads one whole message (all packets up to EOM).</summary>
    public (byte type, byte status, byte[] data) ReadMessage()
    {
        var ms = new MemoryStream(); byte type = 0, firstStatus = 0; bool first = true;
        var h = new byte[8];
        while (true)
        {
            ReadExact(h, 0, 8);
            int len = (h[2] << 8) | h[3];
            var body = new byte[len - 8]; ReadExact(body, 0, body.Length);
            if (first) { type = h[0]; firstStatus = h[1]; first = false; }
            ms.Write(body);
            if ((h[1] & 1) != 0 || h[0] == 6) break;
        }
        return (type, firstStatus, ms.ToArray());
    }

    public void Send(byte type, byte[] payload)
    {
        lock (wlock)
        {
            int max = Math.Max(512, PacketSize) - 8; int off = 0; byte id = 1;
            do
            {
                int n = Math.Min(max, payload.Length - off);
                bool last = off + n >= payload.Length;
                var h = new byte[8] { type, (byte)(last ? 1 : 0), (byte)((n + 8) >> 8), (byte)(n + 8), 0, 0, id++, 0 };
                s.Write(h); s.Write(payload, off, n);
                off += n;
            } while (off < payload.Length);
            s.Flush();
        }
    }
}
