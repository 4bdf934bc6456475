// TDS 7.4 wire pieces for the SQL Server stand-in (see Program.cs): byte reader/writer, TYPE_INFO
// and values of the parameter types SqlClient sends, and of the column types sent back.
using System;
using System.Collections.Generic;
using System.Data.SqlTypes;
using System.Globalization;
using System.IO;
using System.Text;

namespace SqlServerStandIn
{
    sealed class Rd
    {
        readonly byte[] b;
        public int Pos;
        public Rd(byte[] b, int pos = 0) { this.b = b; Pos = pos; }
        public bool End => Pos >= b.Length;
        public byte Peek() => b[Pos];
        public byte U8() => b[Pos++];
        public ushort U16() { Pos += 2; return BitConverter.ToUInt16(b, Pos - 2); }
        public uint U32() { Pos += 4; return BitConverter.ToUInt32(b, Pos - 4); }
        public ulong U64() { Pos += 8; return BitConverter.ToUInt64(b, Pos - 8); }
        public byte[] Bytes(int n) { var r = new byte[n]; Buffer.BlockCopy(b, Pos, r, 0, n); Pos += n; return r; }
        public string Str(int chars) => Encoding.Unicode.GetString(Bytes(chars * 2));
        public string BStr() => Str(U8());
        public string UStr() => Str(U16());
        public string Rest() => Str((b.Length - Pos) / 2);
    }

    sealed class Wr
    {
        readonly MemoryStream m = new MemoryStream();
        int lastDone = -1;
        public Wr U8(int v) { m.WriteByte((byte)v); return this; }
        public Wr U16(int v) => U8(v).U8(v >> 8);
        public Wr Le(long v, int n) { for (int i = 0; i < n; i++) U8((int)(v >> (8 * i))); return this; }
        public Wr I32(long v) => Le(v, 4);
        public Wr I64(long v) => Le(v, 8);
        public Wr Bytes(byte[] v) { m.Write(v, 0, v.Length); return this; }
        public Wr Str(string s) => Bytes(Encoding.Unicode.GetBytes(s));
        public Wr BStr(string s) { if (s.Length > 128) s = s.Substring(0, 128); return U8(s.Length).Str(s); }
        public Wr UStr(string s) => U16(s.Length).Str(s);
        public byte[] ToArray() => m.ToArray();

        // DONE 0xFD / DONEPROC 0xFE / DONEINPROC 0xFF; status 1 more, 2 error, 0x10 count, 0x20 attention
        public Wr Done(int token, int status, long rows, int cmd = 0xC1)
        {
            lastDone = (int)m.Length;
            return U8(token).U16(status).U16(cmd).I64(rows);
        }
        public void Append(Wr x)
        {
            if (x.lastDone >= 0) lastDone = (int)m.Length + x.lastDone;
            Bytes(x.ToArray());
        }
        // a batch ends with a DONE that does not say that more follows
        public void Final()
        {
            var buf = m.GetBuffer();
            if (lastDone >= 0 && buf[lastDone] == 0xFD) buf[lastDone + 1] &= 0xFE; else Done(0xFD, 0, 0);
        }

        public Wr Error(int number, string msg, int cls = 16)
        {
            return Token(0xAA, new Wr().I32(number).U8(1).U8(cls).UStr(msg.Length > 4000 ? msg.Substring(0, 4000) : msg)
                .BStr("SQLSTANDIN").BStr("").I32(1));
        }
        public Wr EnvChange(int type, string nv, string ov) => Token(0xE3, new Wr().U8(type).BStr(nv).BStr(ov));
        public Wr EnvChange(int type, byte[] nv, byte[] ov) => Token(0xE3, new Wr().U8(type).U8(nv.Length).Bytes(nv).U8(ov.Length).Bytes(ov));
        // a token with a 2-byte length before its body
        public Wr Token(int token, Wr body) { var d = body.ToArray(); return U8(token).U16(d.Length).Bytes(d); }
    }

    sealed class TypeInfo
    {
        public byte Type, Prec, Scale;
        public int Len;
        public byte[] Coll;
        public bool Default;                 // TVP column left to its default (no value sent)
        public string TvpType;               // TVP: the type name the caller gave (may be empty)
        public List<TypeInfo> TvpCols;

        /// <summary>
        /// Every character type built by Of, and any written without a collation of its own,
        /// carries this one fixed collation, whereas SQL Server reports the collation of each
        /// column or parameter.
        /// </summary>
        static readonly byte[] Latin1CiAs = { 0x09, 0x04, 0xD0, 0x00, 0x34 };
        public static byte[] DefaultCollation => Latin1CiAs;
        public static TypeInfo Of(byte type, int len = 0, byte prec = 0, byte scale = 0) =>
            new TypeInfo { Type = type, Len = len, Prec = prec, Scale = scale, Coll = IsChar(type) ? Latin1CiAs : null };

        static bool IsChar(byte t) => t == 0xA7 || t == 0xAF || t == 0xE7 || t == 0xEF || t == 0x23 || t == 0x63;
        static bool IsUnicode(byte t) => t == 0xE7 || t == 0xEF || t == 0x63 || t == 0xF1;
        static bool IsUShort(byte t) => t == 0xA5 || t == 0xA7 || t == 0xAD || t == 0xAF || t == 0xE7 || t == 0xEF;
        public bool Plp => (IsUShort(Type) && Len == 0xFFFF) || Type == 0xF1;
        public bool Binary => Type == 0xA5 || Type == 0xAD || Type == 0x22;

        static int FixedLen(byte t)
        {
            switch (t)
            {
                case 0x1F: return 0;
                case 0x30: case 0x32: return 1;
                case 0x34: return 2;
                case 0x38: case 0x3A: case 0x3B: case 0x7A: return 4;
                case 0x3C: case 0x3D: case 0x3E: case 0x7F: return 8;
                default: return -1;
            }
        }

        public static TypeInfo Read(Rd r)
        {
            var t = new TypeInfo { Type = r.U8() };
            int fixedLen = FixedLen(t.Type);
            if (fixedLen >= 0) { t.Len = fixedLen; return t; }
            switch (t.Type)
            {
                case 0x6A: case 0x6C: t.Len = r.U8(); t.Prec = r.U8(); t.Scale = r.U8(); break;
                case 0x24: case 0x26: case 0x68: case 0x6D: case 0x6E: case 0x6F: t.Len = r.U8(); break;
                case 0x28: break;
                case 0x29: case 0x2A: case 0x2B: t.Scale = r.U8(); break;
                case 0x22: case 0x23: case 0x63:
                    t.Len = (int)r.U32();
                    if (t.Type != 0x22) t.Coll = r.Bytes(5);
                    break;
                case 0xF1:
                    if (r.U8() != 0) { r.BStr(); r.BStr(); r.UStr(); }
                    break;
                case 0xF3:
                    r.BStr(); r.BStr(); t.TvpType = r.BStr();
                    t.TvpCols = new List<TypeInfo>();
                    int n = r.U16();
                    for (int i = 0; n != 0xFFFF && i < n; i++)
                    {
                        r.U32();
                        int flags = r.U16();
                        var c = Read(r);
                        r.BStr();
                        c.Default = (flags & 0x200) != 0;
                        t.TvpCols.Add(c);
                    }
                    for (byte tok; (tok = r.U8()) != 0;)      // TVP_ORDER_UNIQUE / TVP_COLUMN_ORDERING
                        r.Pos += r.U16() * (tok == 0x10 ? 3 : 2);
                    break;
                default:
                    // Any parameter type not matched above, sql_variant and CLR user types among
                    // them, is refused with error 8009 in this stub, where SQL Server accepts
                    // them.
                    if (!IsUShort(t.Type)) throw new TdsError(8009, $"TDS type 0x{t.Type:X2} is not served by the SQL Server stand-in");
                    t.Len = r.U16();
                    if (IsChar(t.Type)) t.Coll = r.Bytes(5);
                    break;
            }
            return t;
        }

        public object ReadValue(Rd r)
        {
            if (Type == 0xF3)
            {
                var rows = new List<object[]>();
                while (r.U8() == 0x01)
                {
                    var row = new object[TvpCols.Count];
                    for (int i = 0; i < row.Length; i++) row[i] = TvpCols[i].Default ? DBNull.Value : TvpCols[i].ReadValue(r);
                    rows.Add(row);
                }
                return rows;
            }
            byte[] d;
            if (FixedLen(Type) >= 0) d = r.Bytes(Len);
            else if (Plp)
            {
                if (r.U64() == ulong.MaxValue) return DBNull.Value;
                var ms = new MemoryStream();
                for (uint n; (n = r.U32()) != 0;) ms.Write(r.Bytes((int)n), 0, (int)n);
                d = ms.ToArray();
            }
            else if (IsUShort(Type)) { int n = r.U16(); if (n == 0xFFFF) return DBNull.Value; d = r.Bytes(n); }
            else if (Type == 0x22 || Type == 0x23 || Type == 0x63) { uint n = r.U32(); if (n == uint.MaxValue) return DBNull.Value; d = r.Bytes((int)n); }
            else { int n = r.U8(); if (n == 0) return DBNull.Value; d = r.Bytes(n); }
            return Decode(d);
        }

        object Decode(byte[] d)
        {
            switch (Type)
            {
                case 0x1F: return DBNull.Value;
                case 0x32: case 0x68: return d[0] != 0;
                case 0x30: case 0x34: case 0x38: case 0x7F: case 0x26:
                    return d.Length == 1 ? d[0] : d.Length == 2 ? BitConverter.ToInt16(d, 0) : d.Length == 4 ? BitConverter.ToInt32(d, 0) : (object)BitConverter.ToInt64(d, 0);
                case 0x3B: case 0x3E: case 0x6D:
                    return d.Length == 4 ? BitConverter.ToSingle(d, 0) : (object)BitConverter.ToDouble(d, 0);
                case 0x3C: case 0x7A: case 0x6E:
                    return (d.Length == 4 ? BitConverter.ToInt32(d, 0) : ((long)BitConverter.ToInt32(d, 0) << 32) | BitConverter.ToUInt32(d, 4)) / 10000m;
                case 0x3A: case 0x3D: case 0x6F:
                    return d.Length == 4 ? new DateTime(1900, 1, 1).AddDays(BitConverter.ToUInt16(d, 0)).AddMinutes(BitConverter.ToUInt16(d, 2))
                        : new SqlDateTime(BitConverter.ToInt32(d, 0), BitConverter.ToInt32(d, 4)).Value;
                case 0x6A: case 0x6C:
                    var bits = new int[4];
                    Buffer.BlockCopy(d, 1, bits, 0, d.Length - 1);
                    return new SqlDecimal(38, Scale, d[0] == 1, bits).Value;
                case 0x24: return new Guid(d);
                case 0x28: return Date(d, 0);
                case 0x29: return new TimeSpan(Time(d, 0, d.Length));
                case 0x2A: return Date(d, d.Length - 3).AddTicks(Time(d, 0, d.Length - 3));
                case 0x2B:
                    var utc = Date(d, d.Length - 5).AddTicks(Time(d, 0, d.Length - 5));
                    return utc.AddMinutes(BitConverter.ToInt16(d, d.Length - 2));
                default:
                    if (Binary) return d;
                    if (IsUnicode(Type)) return Encoding.Unicode.GetString(d).TrimStart('\uFEFF');
                    // Non-Unicode text is always decoded with code page 1252 here, whereas SQL
                    // Server uses the code page of the value's collation.
                    return Ansi.GetString(d);
            }
        }

        static Encoding ansi;
        static Encoding Ansi => ansi ??= Encoding.GetEncoding(1252);
        static DateTime Date(byte[] d, int o) => DateTime.MinValue.AddDays(d[o] | d[o + 1] << 8 | d[o + 2] << 16);
        long Time(byte[] d, int o, int n)
        {
            long v = 0;
            for (int i = n - 1; i >= 0; i--) v = (v << 8) | d[o + i];
            for (int s = Scale; s < 7; s++) v *= 10;
            return v;
        }
        static int TimeLen(int scale) => scale <= 2 ? 3 : scale <= 4 ? 4 : 5;

        public void Write(Wr w)
        {
            w.U8(Type);
            switch (Type)
            {
                case 0x24: case 0x26: case 0x68: case 0x6D: case 0x6E: case 0x6F: w.U8(Len); break;
                case 0x6A: case 0x6C: w.U8(17).U8(Prec).U8(Scale); break;
                case 0x28: break;
                case 0x29: case 0x2A: case 0x2B: w.U8(Scale); break;
                default: w.U16(Len); if (IsChar(Type)) w.Bytes(Coll ?? Latin1CiAs); break;
            }
        }

        // the type a value of this parameter type is sent back as (RETURNVALUE)
        public TypeInfo ForOutput()
        {
            switch (Type)
            {
                case 0x30: case 0x34: case 0x38: case 0x7F: return Of(0x26, Len);
                case 0x32: return Of(0x68, 1);
                case 0x3B: case 0x3E: return Of(0x6D, Len);
                case 0x3C: case 0x7A: return Of(0x6E, Len);
                case 0x3A: case 0x3D: return Of(0x6F, Len);
                case 0x6A: case 0x6C: return Of(Type, 17, 38, Scale);
                case 0x23: case 0x63: case 0xF1: return Of(0xE7, 0xFFFF);
                case 0x22: return Of(0xA5, 0xFFFF);
                default: return this;
            }
        }

        public void WriteValue(Wr w, object v)
        {
            var ci = CultureInfo.InvariantCulture;
            bool nul = v == null || v is DBNull;
            if (!nul && v is byte[] raw && !Binary) v = Encoding.UTF8.GetString(raw);
            switch (Type)
            {
                case 0x26:
                    if (nul) { w.U8(0); break; }
                    long x = v is bool bb ? (bb ? 1 : 0) : Convert.ToInt64(v, ci);
                    w.U8(Len);
                    w.Le(x, Len);
                    break;
                case 0x68:
                    if (nul) w.U8(0); else w.U8(1).U8(ToBool(v) ? 1 : 0);
                    break;
                case 0x6A: case 0x6C:
                    if (nul) { w.U8(0); break; }
                    var sd = SqlDecimal.ConvertToPrecScale(new SqlDecimal(Convert.ToDecimal(v, ci)), Prec, Scale);
                    w.U8(17).U8(sd.IsPositive ? 1 : 0);
                    foreach (int part in sd.Data) w.I32(part);
                    break;
                case 0x6D:
                    if (nul) w.U8(0);
                    else if (Len == 4) w.U8(4).Bytes(BitConverter.GetBytes(Convert.ToSingle(v, ci)));
                    else w.U8(8).Bytes(BitConverter.GetBytes(Convert.ToDouble(v, ci)));
                    break;
                case 0x6E:
                    if (nul) { w.U8(0); break; }
                    long money = (long)decimal.Round(Convert.ToDecimal(v, ci) * 10000m);
                    if (Len == 4) w.U8(4).I32(money); else w.U8(8).I32(money >> 32).I32(money);
                    break;
                case 0x6F:
                    if (nul) { w.U8(0); break; }
                    var dt = ToDate(v);
                    if (Len == 4) w.U8(4).U16((dt.Date - new DateTime(1900, 1, 1)).Days).U16((int)dt.TimeOfDay.TotalMinutes);
                    else { var s = new SqlDateTime(dt); w.U8(8).I32(s.DayTicks).I32(s.TimeTicks); }
                    break;
                case 0x28:
                    if (nul) w.U8(0); else WriteDate(w.U8(3), ToDate(v));
                    break;
                case 0x29: case 0x2A: case 0x2B:
                    if (nul) { w.U8(0); break; }
                    DateTime at; int offset = 0;
                    if (Type == 0x29) at = DateTime.MinValue + (v is TimeSpan ts ? ts : ToDate(v).TimeOfDay);
                    else if (Type == 0x2A) at = ToDate(v);
                    else { var dto = v is DateTimeOffset o ? o : new DateTimeOffset(ToDate(v), TimeSpan.Zero); at = dto.UtcDateTime; offset = (int)dto.Offset.TotalMinutes; }
                    int tl = TimeLen(Scale);
                    w.U8(tl + (Type == 0x29 ? 0 : Type == 0x2A ? 3 : 5));
                    long ticks = at.TimeOfDay.Ticks;
                    for (int s = Scale; s < 7; s++) ticks /= 10;
                    w.Le(ticks, tl);
                    if (Type != 0x29) WriteDate(w, at);
                    if (Type == 0x2B) w.U16(offset);
                    break;
                case 0x24:
                    if (nul) w.U8(0); else w.U8(16).Bytes((v is Guid g ? g : Guid.Parse(v.ToString())).ToByteArray());
                    break;
                default:
                    byte[] data = nul ? null : Binary ? (byte[])v : IsUnicode(Type) ? Encoding.Unicode.GetBytes(ToStr(v)) : Ansi.GetBytes(ToStr(v));
                    if (Plp)
                    {
                        if (nul) { w.I64(-1); break; }
                        w.I64(data.Length);
                        if (data.Length > 0) w.I32(data.Length).Bytes(data);
                        w.I32(0);
                    }
                    else if (nul) w.U16(0xFFFF);
                    else
                    {
                        if (data.Length > Len) Array.Resize(ref data, Len);
                        w.U16(data.Length).Bytes(data);
                    }
                    break;
            }
        }

        static void WriteDate(Wr w, DateTime d) { int days = (d.Date - DateTime.MinValue).Days; w.Le(days, 3); }
        static bool ToBool(object v) => v is string s ? s == "1" || s.Equals("true", StringComparison.OrdinalIgnoreCase) : Convert.ToBoolean(v, CultureInfo.InvariantCulture);
        static DateTime ToDate(object v) => v is DateTime d ? d : v is DateTimeOffset o ? o.DateTime : DateTime.Parse(v.ToString(), CultureInfo.InvariantCulture);
        static string ToStr(object v) => v is DateTime d ? d.ToString("yyyy-MM-dd HH:mm:ss.fff", CultureInfo.InvariantCulture)
            : v is bool b ? (b ? "1" : "0") : Convert.ToString(v, CultureInfo.InvariantCulture);
    }
}
