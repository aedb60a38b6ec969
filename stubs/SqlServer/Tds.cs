// Stands in for Microsoft SQL Server: the TDS 7.4 wire format as System.Data.SqlClient speaks it (packets, the
// tokens the server sends, the typed values it receives) and the column/parameter types of the T-SQL subset.
using System;
using System.Collections.Generic;
using System.Data;
using System.Data.SqlTypes;
using System.Globalization;
using System.IO;
using System.Text;

namespace SqlServerStandIn
{
    /// <summary>An error that goes back to the client as an ERROR token (SqlException on its side).</summary>
    class TsqlError : Exception
    {
        public int Number; public byte Class;
        public TsqlError(int number, string message, byte cls = 16) : base(message) { Number = number; Class = cls; }
    }

    /// <summary>A declared T-SQL type: family, length (chars or bytes, -1 = max, 0 = unspecified), precision, scale.</summary>
    sealed class SqlType
    {
        public string Name; public char F; public int Len; public byte Prec, Scale;
        static readonly CultureInfo Inv = CultureInfo.InvariantCulture;
        public static readonly byte[] Collation = { 0x09, 0x04, 0xD0, 0x00, 0x34 }; // Latin1_General, case-insensitive
        public static readonly SqlType Int = Get("int"), BigInt = Get("bigint"), Float = Get("float"),
            NVarChar = Get("nvarchar"), NVarMax = Get("nvarchar", -1), VarBinary = Get("varbinary"), SmallInt = Get("smallint");

        public bool IsMax => Len < 0 || Len > (F == 's' ? 4000 : 8000);

        public static SqlType Get(string name, int a = 0, int b = 0)
        {
            var t = new SqlType { Name = name.ToLowerInvariant() };
            switch (t.Name)
            {
                case "tinyint": t.F = 'i'; t.Len = 1; break;
                case "smallint": t.F = 'i'; t.Len = 2; break;
                case "int": case "integer": t.F = 'i'; t.Len = 4; t.Name = "int"; break;
                case "bigint": t.F = 'i'; t.Len = 8; break;
                case "bit": t.F = 'b'; break;
                case "float": t.F = 'f'; t.Len = a > 0 && a <= 24 ? 4 : 8; break;
                case "real": t.F = 'f'; t.Len = 4; break;
                case "money": t.F = 'm'; t.Len = 8; break;
                case "smallmoney": t.F = 'm'; t.Len = 4; break;
                case "decimal": case "numeric": case "dec":
                    t.F = 'd'; t.Name = "decimal"; t.Prec = (byte)(a > 0 ? Math.Min(a, 38) : 18); t.Scale = (byte)b; break;
                case "datetime": case "smalldatetime": case "date": case "datetime2": case "time": case "datetimeoffset":
                    t.F = 't'; break;
                case "uniqueidentifier": t.F = 'g'; break;
                case "binary": case "varbinary": t.F = 'x'; t.Len = a; break;
                case "image": t.F = 'x'; t.Len = -1; break;
                case "timestamp": case "rowversion": t.F = 'x'; t.Len = 8; break;
                case "text": case "ntext": case "xml": t.F = 's'; t.Len = -1; break;
                case "sysname": t.F = 's'; t.Len = 128; break;
                case "char": case "varchar": case "nchar": case "nvarchar": t.F = 's'; t.Len = a; break;
                // A type name that this switch does not list is carried as nvarchar here. SQL
                // Server rejects an unknown type name with an error, and it keeps sql_variant as a
                // type of its own.
                default: t.F = 's'; t.Len = 0; t.Name = "nvarchar"; break; // sql_variant and the like: carried as text
            }
            return t;
        }

        /// <summary>The type name kept in SQLite's schema: "TS_" + name [+ "_" + length | "_" + precision + "_" + scale].
        /// Mono.Data.Sqlite knows no such name, so it hands values over as stored; SQLite's affinity still follows it.</summary>
        public string Mangle() =>
            "TS_" + Name + (F == 'd' ? "_" + Prec + "_" + Scale : (F == 's' || F == 'x') && Len != 0 && Name != "text" && Name != "ntext"
                && Name != "image" && Name != "xml" && Name != "sysname" && Name != "timestamp" && Name != "rowversion" ? "_" + (Len < 0 ? "max" : Len.ToString(Inv)) : "");

        public static SqlType FromDecl(string decl)
        {
            if (string.IsNullOrEmpty(decl)) return null;
            if (decl.Equals("INTEGER", StringComparison.OrdinalIgnoreCase)) return Int;
            if (!decl.StartsWith("TS_", StringComparison.Ordinal)) return null;
            var p = decl.Substring(3).Split('_');
            int a = p.Length > 1 ? (p[1] == "max" ? -1 : int.Parse(p[1], Inv)) : 0, b = p.Length > 2 ? int.Parse(p[2], Inv) : 0;
            return Get(p[0], a, b);
        }

        public SqlType WithMax() { var t = (SqlType)MemberwiseClone(); t.Len = -1; return t; }

        public SqlDbType DbType
        {
            get
            {
                switch (Name)
                {
                    case "tinyint": return SqlDbType.TinyInt; case "smallint": return SqlDbType.SmallInt; case "bigint": return SqlDbType.BigInt;
                    case "int": return SqlDbType.Int; case "bit": return SqlDbType.Bit; case "real": return SqlDbType.Real;
                    case "float": return Len == 4 ? SqlDbType.Real : SqlDbType.Float; case "money": return SqlDbType.Money;
                    case "smallmoney": return SqlDbType.SmallMoney; case "decimal": return SqlDbType.Decimal;
                    case "smalldatetime": return SqlDbType.SmallDateTime; case "uniqueidentifier": return SqlDbType.UniqueIdentifier;
                    case "binary": return SqlDbType.Binary; case "varbinary": case "image": case "timestamp": case "rowversion": return SqlDbType.VarBinary;
                    case "char": return SqlDbType.Char; case "varchar": case "text": return SqlDbType.VarChar; case "nchar": return SqlDbType.NChar;
                }
                return F == 't' ? SqlDbType.DateTime : SqlDbType.NVarChar;
            }
        }

        // ---- values ----

        static TsqlError ConvErr(object v, string to) =>
            new TsqlError(245, "Conversion failed when converting the value '" + Str(v) + "' to data type " + to + ".");

        public static string Str(object v)
        {
            switch (v)
            {
                case null: return null;
                case DBNull _: return null;
                case string s: return s;
                case bool b: return b ? "1" : "0";
                // Dates are turned into ISO-like text here, such as "2000-01-01 12:30:00". A CAST
                // of datetime to varchar in SQL Server with no style gives the "Mon dd yyyy
                // hh:miAM" form instead.
                case DateTime d: return d.ToString(d.Millisecond != 0 ? "yyyy-MM-dd HH:mm:ss.fff" : d.TimeOfDay.Ticks != 0 ? "yyyy-MM-dd HH:mm:ss" : "yyyy-MM-dd", Inv);
                case double d: return d.ToString("R", Inv);
                case float f: return f.ToString("R", Inv);
                case byte[] b: return Encoding.UTF8.GetString(b);
                case IFormattable f: return f.ToString(null, Inv);
            }
            return v.ToString();
        }

        public static DateTime ParseDate(object v)
        {
            switch (v)
            {
                case DateTime d: return d;
                case DateTimeOffset o: return o.DateTime;
                case long l: return new DateTime(1900, 1, 1).AddDays(l);
                case int i: return new DateTime(1900, 1, 1).AddDays(i);
                case double d: return new DateTime(1900, 1, 1).AddDays(d);
                case string s:
                    DateTime r;
                    if (DateTime.TryParseExact(s.Trim(), new[] { "yyyy-MM-dd HH:mm:ss.FFFFFFF", "yyyy-MM-dd", "yyyy-MM-ddTHH:mm:ss.FFFFFFF", "yyyyMMdd", "yyyyMMdd HH:mm:ss" },
                            Inv, DateTimeStyles.None, out r)
                        || DateTime.TryParse(s, CultureInfo.GetCultureInfo("en-US"), DateTimeStyles.None, out r)) return r;
                    break;
            }
            throw new TsqlError(241, "Conversion failed when converting date and/or time from character string.");
        }

        /// <summary>Converts a value (as SQLite stores it, or as the client sent it) to this type's .NET value.</summary>
        public object Convert(object v)
        {
            if (v == null || v is DBNull) return DBNull.Value;
            try
            {
                switch (F)
                {
                    case 'i':
                        long l = v is string s ? long.Parse(s.Trim(), Inv) : v is bool bo ? (bo ? 1 : 0)
                            : v is double || v is float || v is decimal ? (long)Math.Truncate(System.Convert.ToDecimal(v, Inv)) : System.Convert.ToInt64(v, Inv);
                        switch (Len) { case 1: return checked((byte)l); case 2: return checked((short)l); case 4: return checked((int)l); }
                        return l;
                    case 'b':
                        if (v is string bs) { bs = bs.Trim(); return bs.Equals("true", StringComparison.OrdinalIgnoreCase) || (bs != "0" && !bs.Equals("false", StringComparison.OrdinalIgnoreCase) && decimal.Parse(bs, Inv) != 0); }
                        return System.Convert.ToDecimal(v, Inv) != 0;
                    case 'f': return Len == 4 ? (object)System.Convert.ToSingle(v is bool b1 ? (b1 ? 1 : 0) : v, Inv) : System.Convert.ToDouble(v is bool b2 ? (b2 ? 1 : 0) : v, Inv);
                    case 'm': case 'd':
                        decimal m = v is string ms ? decimal.Parse(ms.Trim(), NumberStyles.Float, Inv) : v is bool b3 ? (b3 ? 1 : 0) : System.Convert.ToDecimal(v, Inv);
                        return F == 'm' ? Math.Round(m, 4) : Math.Round(m, Scale);
                    case 't': return ParseDate(v);
                    case 'g': return v is Guid ? v : v is byte[] gb ? new Guid(gb) : new Guid(Str(v));
                    case 'x':
                        if (v is byte[]) return v;
                        if (v is string xs) return Encoding.UTF8.GetBytes(xs);
                        if (v is Guid g) return g.ToByteArray();
                        // Numbers become eight little-endian bytes here, whatever their source
                        // type. SQL Server gives big-endian bytes sized to the source type: CAST(1
                        // AS varbinary) is 0x00000001.
                        return BitConverter.GetBytes(System.Convert.ToInt64(v, Inv));
                }
                return Str(v);
            }
            catch (TsqlError) { throw; }
            catch (Exception) { throw ConvErr(v, Name); }
        }

        /// <summary>A .NET value as SQLite stores it: integers, doubles, text, blobs.</summary>
        public static object ToSqlite(object v)
        {
            switch (v)
            {
                case null: return DBNull.Value;
                case bool b: return b ? 1L : 0L;
                case DateTime d: return d.ToString("yyyy-MM-dd HH:mm:ss.fff", Inv);
                case decimal m: return m == Math.Truncate(m) && Math.Abs(m) < long.MaxValue ? (object)(long)m : (double)m;
                case Guid g: return g.ToString();
                case float f: return (double)f;
                case byte _: case short _: case int _: case ushort _: case uint _: return System.Convert.ToInt64(v, Inv);
                case DateTimeOffset o: return o.DateTime.ToString("yyyy-MM-dd HH:mm:ss.fff", Inv);
            }
            return v;
        }

        // ---- TDS ----

        public void WriteTypeInfo(BinaryWriter w)
        {
            switch (F)
            {
                case 'i': w.Write((byte)0x26); w.Write((byte)Len); break;
                case 'b': w.Write((byte)0x68); w.Write((byte)1); break;
                case 'f': w.Write((byte)0x6D); w.Write((byte)Len); break;
                case 'm': w.Write((byte)0x6E); w.Write((byte)Len); break;
                case 'd': w.Write((byte)0x6A); w.Write((byte)17); w.Write(Prec); w.Write(Scale); break;
                // date, time, datetime2, datetimeoffset and smalldatetime all go out as 8-byte
                // DATETIMEN. Time of day is therefore kept only in 1/300-second steps, and any
                // offset is dropped. SQL Server sends each of these with its own TDS type and
                // precision.
                case 't': w.Write((byte)0x6F); w.Write((byte)8); break;
                case 'g': w.Write((byte)0x24); w.Write((byte)16); break;
                case 'x': w.Write((byte)0xA5); w.Write((ushort)(IsMax ? 0xFFFF : Len == 0 ? 8000 : Len)); break;
                // char, varchar, text, xml and sysname all go out as NVARCHAR with one fixed
                // collation. SQL Server sends each with its own TDS type, for example BIGVARCHAR
                // for varchar, and with the column's own collation.
                default: w.Write((byte)0xE7); w.Write((ushort)(IsMax ? 0xFFFF : Len == 0 ? 8000 : Len * 2)); w.Write(Collation); break;
            }
        }

        public void WriteValue(BinaryWriter w, object v)
        {
            bool nul = v == null || v is DBNull;
            if (F == 's' || F == 'x')
            {
                byte[] b = nul ? null : F == 's' ? Encoding.Unicode.GetBytes((string)v) : (byte[])v;
                if (IsMax)
                {
                    if (b == null) { w.Write(ulong.MaxValue); return; }
                    w.Write((ulong)b.Length);
                    if (b.Length > 0) { w.Write(b.Length); w.Write(b); }
                    w.Write(0);
                }
                else if (b == null) w.Write((ushort)0xFFFF);
                else { w.Write((ushort)b.Length); w.Write(b); }
                return;
            }
            if (nul) { w.Write((byte)0); return; }
            switch (F)
            {
                case 'i':
                    w.Write((byte)Len);
                    if (Len == 1) w.Write((byte)v); else if (Len == 2) w.Write((short)v); else if (Len == 4) w.Write((int)v); else w.Write((long)v);
                    break;
                case 'b': w.Write((byte)1); w.Write((byte)((bool)v ? 1 : 0)); break;
                case 'f': w.Write((byte)Len); if (Len == 4) w.Write((float)v); else w.Write((double)v); break;
                case 'm':
                    long x = (long)Math.Round((decimal)v * 10000m);
                    if (Len == 4) { w.Write((byte)4); w.Write((int)x); } else { w.Write((byte)8); w.Write((int)(x >> 32)); w.Write((int)x); }
                    break;
                case 'd':
                    SqlDecimal sd;
                    try { sd = SqlDecimal.ConvertToPrecScale(new SqlDecimal((decimal)v), Prec, Scale); }
                    catch (Exception) { throw new TsqlError(8115, "Arithmetic overflow error converting numeric to data type numeric."); }
                    w.Write((byte)17); w.Write((byte)(sd.IsPositive ? 1 : 0));
                    foreach (int d in sd.Data) w.Write(d);
                    break;
                case 't':
                    var dt = (DateTime)v; var day0 = new DateTime(1900, 1, 1);
                    int days = (int)Math.Floor((dt - day0).TotalDays);
                    long ticks = (long)Math.Round((dt - day0.AddDays(days)).TotalMilliseconds * 0.3);
                    if (ticks >= 25920000) { days++; ticks = 0; }
                    w.Write((byte)8); w.Write(days); w.Write((uint)ticks);
                    break;
                case 'g': w.Write((byte)16); w.Write(((Guid)v).ToByteArray()); break;
            }
        }
    }

    /// <summary>One result column: name, type, flags.</summary>
    sealed class Col { public string Name; public SqlType Type; public bool Identity; }

    /// <summary>Builds the tokens of one server reply; Send cuts them into packets.</summary>
    sealed class TdsOut
    {
        public readonly MemoryStream Buf = new MemoryStream();
        public readonly BinaryWriter W;
        public TdsOut() { W = new BinaryWriter(Buf, Encoding.Unicode); }

        public void BVarchar(string s) { s = s ?? ""; W.Write((byte)s.Length); W.Write(Encoding.Unicode.GetBytes(s)); }
        public void UsVarchar(string s) { s = s ?? ""; W.Write((ushort)s.Length); W.Write(Encoding.Unicode.GetBytes(s)); }

        /// <summary>Writes a token with a ushort length prefix around what body writes.</summary>
        void Sized(byte token, Action body)
        {
            W.Write(token); long at = Buf.Position; W.Write((ushort)0); body();
            long end = Buf.Position; Buf.Position = at; W.Write((ushort)(end - at - 2)); Buf.Position = end;
        }

        public void EnvChange(byte type, string nv, string ov) => Sized(0xE3, () => { W.Write(type); BVarchar(nv); BVarchar(ov); });
        public void EnvChangeBin(byte type, byte[] nv, byte[] ov) => Sized(0xE3, () =>
        {
            W.Write(type); W.Write((byte)nv.Length); W.Write(nv); W.Write((byte)ov.Length); W.Write(ov);
        });

        public void Message(bool error, int number, byte cls, string msg, string proc, int line = 1) => Sized(error ? (byte)0xAA : (byte)0xAB, () =>
        {
            W.Write(number); W.Write((byte)1); W.Write(cls); UsVarchar(msg); BVarchar("SqlServer"); BVarchar(proc); W.Write(line);
        });

        public void LoginAck() => Sized(0xAD, () =>
        {
            W.Write((byte)1); W.Write(new byte[] { 0x74, 0, 0, 4 }); BVarchar("Microsoft SQL Server"); W.Write(new byte[] { 11, 0, 0x08, 0x34 });
        });

        public void Done(byte token, ushort status, ushort cmd, long count)
        {
            W.Write(token); W.Write(status); W.Write(cmd); W.Write(count);
        }

        public void ColMetadata(IList<Col> cols)
        {
            W.Write((byte)0x81); W.Write((ushort)cols.Count);
            foreach (var c in cols)
            {
                W.Write(0); W.Write((ushort)(c.Identity ? 0x11 : 0x09)); c.Type.WriteTypeInfo(W); BVarchar(c.Name);
            }
        }

        public void Row(IList<Col> cols, object[] vals)
        {
            W.Write((byte)0xD1);
            for (int i = 0; i < cols.Count; i++) cols[i].Type.WriteValue(W, vals[i]);
        }

        public void ReturnStatus(int v) { W.Write((byte)0x79); W.Write(v); }

        public void ReturnValue(ushort ordinal, string name, SqlType t, object v)
        {
            W.Write((byte)0xAC); W.Write(ordinal); BVarchar(name); W.Write((byte)1); W.Write(0); W.Write((ushort)1);
            t.WriteTypeInfo(W); t.WriteValue(W, v);
        }

        /// <summary>Sends the reply as type-4 packets of at most size bytes and empties the buffer.</summary>
        public void Send(Stream s, int size)
        {
            byte[] all = Buf.ToArray(); int pos = 0; byte id = 1;
            do
            {
                int n = Math.Min(size - 8, all.Length - pos); bool last = pos + n >= all.Length;
                // The SPID field in bytes 4 and 5 of the header is always 51 here. SQL Server puts
                // the id of the client's own session there.
                var hdr = new byte[] { 4, (byte)(last ? 1 : 0), (byte)((n + 8) >> 8), (byte)(n + 8), 0, 51, id++, 0 };
                s.Write(hdr, 0, 8); s.Write(all, pos, n); pos += n;
            } while (pos < all.Length);
            s.Flush(); Buf.SetLength(0);
        }
    }

    /// <summary>Reads a client message: packets up to end-of-message, then typed fields.</summary>
    sealed class TdsIn
    {
        public byte[] B; public int P; public byte Type, Status;
        static readonly CultureInfo Inv = CultureInfo.InvariantCulture;

        public static TdsIn Read(Stream s)
        {
            var ms = new MemoryStream(); var hdr = new byte[8]; var m = new TdsIn(); bool first = true;
            while (true)
            {
                if (!Fill(s, hdr, 8)) return null;
                int len = (hdr[2] << 8) | hdr[3];
                var body = new byte[len - 8];
                if (!Fill(s, body, body.Length)) return null;
                ms.Write(body, 0, body.Length);
                if (first) { m.Type = hdr[0]; m.Status = hdr[1]; first = false; }
                if ((hdr[1] & 1) != 0) break;
            }
            m.B = ms.ToArray();
            return m;
        }

        static bool Fill(Stream s, byte[] b, int n)
        {
            int got = 0;
            while (got < n) { int r = s.Read(b, got, n - got); if (r <= 0) return false; got += r; }
            return true;
        }

        public bool End => P >= B.Length;
        public byte U8() => B[P++];
        public ushort U16() { var v = BitConverter.ToUInt16(B, P); P += 2; return v; }
        public int I32() { var v = BitConverter.ToInt32(B, P); P += 4; return v; }
        public long I64() { var v = BitConverter.ToInt64(B, P); P += 8; return v; }
        public byte[] Bytes(int n) { var b = new byte[n]; Buffer.BlockCopy(B, P, b, 0, n); P += n; return b; }
        public string UStr(int chars) { var s = Encoding.Unicode.GetString(B, P, chars * 2); P += chars * 2; return s; }
        public void SkipAllHeaders() { int n = BitConverter.ToInt32(B, P); P += n; }

        byte[] Plp()
        {
            ulong total = (ulong)I64();
            if (total == ulong.MaxValue) return null;
            var ms = new MemoryStream();
            for (int n = I32(); n > 0; n = I32()) ms.Write(Bytes(n), 0, n);
            return ms.ToArray();
        }

        static long LeInt(byte[] b, int from, int n) { long v = 0; for (int i = n - 1; i >= 0; i--) v = (v << 8) | b[from + i]; return v; }

        /// <summary>Reads TYPE_INFO and the value of one RPC parameter into a .NET value (DBNull for NULL).</summary>
        public object TypedValue()
        {
            byte t = U8(); int len; byte[] b;
            switch (t)
            {
                case 0x1F: return DBNull.Value;
                case 0x30: return U8();
                case 0x32: return U8() != 0;
                case 0x34: return (short)U16();
                case 0x38: return I32();
                case 0x7F: return I64();
                case 0x3B: { var f = BitConverter.ToSingle(B, P); P += 4; return f; }
                case 0x3E: { var d = BitConverter.ToDouble(B, P); P += 8; return d; }
                case 0x3D: return Fixed(0x6F, 8);
                case 0x3A: return Fixed(0x6F, 4);
                case 0x3C: return Fixed(0x6E, 8);
                case 0x7A: return Fixed(0x6E, 4);
                case 0x26: case 0x68: case 0x6D: case 0x6E: case 0x6F: case 0x24:
                    U8(); len = U8(); return len == 0 ? DBNull.Value : Fixed(t, len);
                case 0x6A: case 0x6C:
                    {
                        U8(); byte prec = U8(), scale = U8(); len = U8();
                        if (len == 0) return DBNull.Value;
                        bool pos = U8() == 1; var data = new int[4];
                        for (int i = 0; i < (len - 1) / 4; i++) data[i] = I32();
                        return new SqlDecimal(prec, scale, pos, data).Value;
                    }
                case 0x28: len = U8(); if (len == 0) return DBNull.Value; b = Bytes(3); return new DateTime(1, 1, 1).AddDays(LeInt(b, 0, 3));
                case 0x29: case 0x2A: case 0x2B:
                    {
                        byte scale = U8(); len = U8();
                        if (len == 0) return DBNull.Value;
                        b = Bytes(len); int tl = len - (t == 0x29 ? 0 : t == 0x2A ? 3 : 5);
                        var time = TimeSpan.FromTicks(LeInt(b, 0, tl) * (long)Math.Pow(10, 7 - scale));
                        if (t == 0x29) return new DateTime(1900, 1, 1) + time;
                        var dt = new DateTime(1, 1, 1).AddDays(LeInt(b, tl, 3)) + time;
                        return t == 0x2A ? dt : dt.AddMinutes((short)LeInt(b, tl + 3, 2));
                    }
                case 0xA5: case 0xAD: case 0xA7: case 0xAF: case 0xE7: case 0xEF:
                    {
                        int max = U16(); bool chars = t != 0xA5 && t != 0xAD;
                        if (chars) P += 5;
                        if (max == 0xFFFF) b = Plp();
                        else { len = U16(); b = len == 0xFFFF ? null : Bytes(len); }
                        if (b == null) return DBNull.Value;
                        // The collation bytes skipped above are ignored, so varchar and char
                        // values are always decoded as code page 1252. SQL Server decodes them
                        // with the code page of the collation that was sent.
                        return !chars ? (object)b : t == 0xE7 || t == 0xEF ? Encoding.Unicode.GetString(b) : Encoding.GetEncoding(1252).GetString(b);
                    }
                case 0x22: case 0x23: case 0x63:
                    {
                        I32(); if (t != 0x22) P += 5;
                        len = I32(); if (len == -1) return DBNull.Value;
                        b = Bytes(len);
                        return t == 0x22 ? (object)b : t == 0x63 ? Encoding.Unicode.GetString(b) : Encoding.GetEncoding(1252).GetString(b);
                    }
            }
            throw new TsqlError(8009, "The parameter type 0x" + t.ToString("X2", Inv) + " is not supported by this server.");
        }

        object Fixed(byte t, int len)
        {
            switch (t)
            {
                case 0x26: return len == 1 ? (object)U8() : len == 2 ? (object)(short)U16() : len == 4 ? (object)I32() : I64();
                case 0x68: return U8() != 0;
                case 0x6D: if (len == 4) { var f = BitConverter.ToSingle(B, P); P += 4; return f; } { var d = BitConverter.ToDouble(B, P); P += 8; return d; }
                case 0x6E: if (len == 4) return I32() / 10000m; { long hi = I32(); long lo = (uint)I32(); return ((hi << 32) | lo) / 10000m; }
                case 0x6F:
                    if (len == 4) { int d = U16(), mi = U16(); return new DateTime(1900, 1, 1).AddDays(d).AddMinutes(mi); }
                    { int d = I32(); uint ticks = (uint)I32(); return new DateTime(1900, 1, 1).AddDays(d).AddMilliseconds(Math.Round(ticks / 0.3)); }
                case 0x24: return new Guid(Bytes(16));
            }
            return DBNull.Value;
        }
    }
}
