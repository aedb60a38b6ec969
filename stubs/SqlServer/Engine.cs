// Stands in for Microsoft SQL Server: the databases (one SQLite file each in the data folder), the client sessions
// (login, batches, RPC calls, transactions) and the execution of the T-SQL subset.
using System;
using System.Collections.Generic;
using System.Globalization;
using System.IO;
using System.Linq;
using System.Text;
using Mono.Data.Sqlite;

namespace SqlServerStandIn
{
    /// <summary>The data folder: database files, master's catalog (sysdevices, sysdatabases).</summary>
    sealed class Server
    {
        public readonly string Dir;
        readonly object gate = new object();
        readonly Dictionary<string, int> gens = new Dictionary<string, int>(StringComparer.OrdinalIgnoreCase);

        const string Init =
            "CREATE TABLE IF NOT EXISTS __procs (name TEXT COLLATE NOCASE PRIMARY KEY, params TEXT, body TEXT);" +
            "CREATE VIEW IF NOT EXISTS sysobjects AS SELECT name COLLATE NOCASE AS name, {0} AS id, {0} AS object_id, {1} AS xtype, {1} AS type " +
            "FROM sqlite_master WHERE type IN ('table','view') AND name NOT LIKE 'sqlite%' AND name NOT IN ('__procs','sysobjects') " +
            "UNION ALL SELECT name, 3000000 + rowid, 3000000 + rowid, 'P', 'P' FROM __procs;";
        static readonly string InitSql = string.Format(Init, "(CASE type WHEN 'table' THEN 1000000 ELSE 2000000 END) + rowid",
            "(CASE type WHEN 'table' THEN 'U' ELSE 'V' END)");

        public Server(string dir)
        {
            Dir = dir; Directory.CreateDirectory(dir);
            using (var c = Open("master", true))
            {
                Run(c, InitSql + "CREATE TABLE IF NOT EXISTS sysdevices (name TS_nvarchar_128 COLLATE NOCASE, phyname TS_nvarchar_260);" +
                    "CREATE TABLE IF NOT EXISTS sysdatabases (name TS_nvarchar_128 COLLATE NOCASE PRIMARY KEY, filename TS_nvarchar_260);" +
                    "DELETE FROM sysdevices;", null);
                Run(c, "INSERT INTO sysdevices VALUES ('master', @p)", PathOf("master"));
                foreach (var f in Directory.GetFiles(dir, "*.db"))
                    Run(c, "INSERT OR IGNORE INTO sysdatabases VALUES (@p, @p || '')", Path.GetFileNameWithoutExtension(f));
                foreach (var n in Names(c)) if (!Exists(n)) Run(c, "DELETE FROM sysdatabases WHERE name = @p", n);
            }
        }

        static List<string> Names(SqliteConnection c)
        {
            var l = new List<string>();
            using (var cmd = new SqliteCommand("SELECT name FROM sysdatabases", c)) using (var r = cmd.ExecuteReader()) while (r.Read()) l.Add(r.GetString(0));
            return l;
        }

        public static int Run(SqliteConnection c, string sql, object p)
        {
            using (var cmd = new SqliteCommand(sql, c))
            {
                if (p != null) cmd.Parameters.Add(new SqliteParameter("@p", p));
                return cmd.ExecuteNonQuery();
            }
        }

        public string PathOf(string db)
        {
            if (db.IndexOfAny(Path.GetInvalidFileNameChars()) >= 0 || db.Contains("..")) throw new TsqlError(911, "Database '" + db + "' does not exist.");
            return Path.Combine(Dir, db.ToLowerInvariant() + ".db");
        }

        public bool Exists(string db) => File.Exists(PathOf(db));
        public int Gen(string db) { lock (gate) { gens.TryGetValue(db, out int g); return g; } }

        public SqliteConnection Open(string db, bool create = false)
        {
            if (!create && !Exists(db))
                throw new TsqlError(911, "Database '" + db + "' does not exist. Make sure that the name is entered correctly.");
            var c = new SqliteConnection("Data Source=" + PathOf(db) + ";Version=3");
            c.Open();
            Run(c, "PRAGMA busy_timeout = 10000", null);
            return c;
        }

        public void Create(string db)
        {
            lock (gate)
            {
                if (Exists(db)) throw new TsqlError(1801, "Database '" + db + "' already exists. Choose a different database name.");
                using (var c = Open(db, true)) Run(c, InitSql, null);
                gens[db] = Gen(db) + 1;
            }
            using (var m = Open("master")) Run(m, "INSERT OR REPLACE INTO sysdatabases VALUES (@p, @p || '')", db);
        }

        public void Drop(string db)
        {
            lock (gate)
            {
                if (db.Equals("master", StringComparison.OrdinalIgnoreCase) || !Exists(db))
                    throw new TsqlError(3701, "Cannot drop the database '" + db + "', because it does not exist or you do not have permission.");
                foreach (var ext in new[] { "", "-journal", "-wal", "-shm" }) File.Delete(PathOf(db) + ext);
                gens[db] = Gen(db) + 1;
            }
            using (var m = Open("master")) Run(m, "DELETE FROM sysdatabases WHERE name = @p", db);
        }
    }

    sealed class Var { public SqlType Type; public object Val = DBNull.Value; }

    /// <summary>Variables and state of one batch, procedure or sp_executesql call.</summary>
    sealed class Frame
    {
        public readonly Dictionary<string, Var> Vars = new Dictionary<string, Var>();
        public string Proc = ""; public int Ret; public bool InProc;
    }

    sealed class Arg { public string Name; public object Value; public bool Out, Omitted; public ushort Ordinal; public SqlType Type; public string OutVar; }

    enum Flow { Next, Return, Break, Continue }

    /// <summary>The client sent an attention (cancel) while a request ran.</summary>
    sealed class Attention : Exception { }

    /// <summary>One client connection.</summary>
    sealed class Session
    {
        readonly Server srv; readonly System.Net.Sockets.Socket sock; readonly Stream net; readonly TdsOut o = new TdsOut();
        int pkt = 4096; string db = "master", loginDb = "master";
        SqliteConnection conn; int gen; readonly HashSet<string> attached = new HashSet<string>(StringComparer.OrdinalIgnoreCase);
        bool nocount; int tran; long tranId; long rowcount;
        static readonly CultureInfo Inv = CultureInfo.InvariantCulture;

        public Session(Server srv, System.Net.Sockets.Socket sock) { this.srv = srv; this.sock = sock; net = new System.Net.Sockets.NetworkStream(sock, true); }

        public void Run()
        {
            try
            {
                while (true)
                {
                    var m = TdsIn.Read(net);
                    if (m == null) return;
                    if ((m.Status & 0x08) != 0) Reset();
                    switch (m.Type)
                    {
                        case 0x12: Prelogin(); break;
                        case 0x10: if (!Login(m)) { o.Send(net, pkt); return; } break;
                        case 0x01: m.SkipAllHeaders(); Batch(m.UStr((m.B.Length - m.P) / 2)); break;
                        case 0x03: Rpc(m); break;
                        case 0x0E: Tm(m); break;
                        case 0x06: o.Done(0xFD, 0x20, 0, 0); break;
                        default: return;
                    }
                    o.Send(net, pkt);
                }
            }
            catch (IOException) { }
            catch (Exception e) { Console.Error.WriteLine("session: " + e); }
            finally { conn?.Dispose(); net.Dispose(); }
        }

        void Prelogin()
        {
            var w = o.W; byte[] opts = { 0, 1, 2, 4 }; int[] lens = { 6, 1, 1, 1 }; int off = opts.Length * 5 + 1;
            for (int i = 0; i < opts.Length; i++) { w.Write(opts[i]); w.Write((byte)(off >> 8)); w.Write((byte)off); w.Write((byte)0); w.Write((byte)lens[i]); off += lens[i]; }
            w.Write((byte)0xFF);
            w.Write(new byte[] { 11, 0, 0x08, 0x34, 0, 0, /* encryption not supported */ 2, /* instance */ 0, /* MARS off */ 0 });
        }

        bool Login(TdsIn m)
        {
            var b = m.B;
            string Field(int at) { int ib = BitConverter.ToUInt16(b, at), cch = BitConverter.ToUInt16(b, at + 2); return Encoding.Unicode.GetString(b, ib, cch * 2); }
            pkt = Math.Max(512, Math.Min(32767, BitConverter.ToInt32(b, 8)));
            // No password is read or checked: any login name opens the requested database, unlike
            // SQL Server, which rejects a login that lacks a valid password.
            string user = Field(40), want = Field(68);
            if (want == "") want = "master";
            if (!srv.Exists(want))
            {
                o.Message(true, 4060, 11, "Cannot open database \"" + want + "\" requested by the login. The login failed.", "");
                o.Message(true, 18456, 14, "Login failed for user '" + user + "'.", "");
                o.Done(0xFD, 0x02, 0, 0);
                return false;
            }
            db = loginDb = want;
            o.EnvChange(1, db, "master");
            o.EnvChangeBin(7, SqlType.Collation, new byte[0]);
            o.EnvChange(2, "us_english", "");
            o.LoginAck();
            o.EnvChange(4, pkt.ToString(Inv), "4096");
            o.Done(0xFD, 0, 0, 0);
            return true;
        }

        void Reset()
        {
            if (tran > 0) { try { Exec("ROLLBACK"); } catch (Exception) { } tran = 0; }
            db = loginDb; nocount = false;
        }

        // ---- requests ----

        void Batch(string sql)
        {
            var f = new Frame();
            try { RunAll(TSql.Parse(sql), f); o.Done(0xFD, 0, 0, 0); }
            catch (Exception e) when (!(e is IOException)) { Fail(e, f, 0xFD); }
        }

        void Fail(Exception e, Frame f, byte done)
        {
            if (e is Attention) { o.Buf.SetLength(0); o.Done(0xFD, 0x20, 0, 0); return; }
            var x = Map(e);
            o.Message(true, x.Number, x.Class, x.Message, f.Proc);
            o.Done(done, 0x02, 0, 0);
        }

        static TsqlError Map(Exception e)
        {
            if (e is TsqlError t) return t;
            if (!(e is SqliteException)) { Console.Error.WriteLine(e); return new TsqlError(50000, e.Message); }
            string m = e.Message; int nl = m.LastIndexOf('\n'); if (nl >= 0) m = m.Substring(nl + 1).Trim();
            string After(string p) => m.Substring(p.Length).Trim();
            if (m.StartsWith("no such table:")) return new TsqlError(208, "Invalid object name '" + After("no such table:") + "'.");
            if (m.StartsWith("no such column:")) return new TsqlError(207, "Invalid column name '" + After("no such column:") + "'.");
            // Every UNIQUE failure becomes 2627, including one that SQL Server reports as 2601 for
            // a duplicate in a unique index. The message carries SQLite's text in place of the
            // constraint and table names.
            if (m.Contains("UNIQUE constraint failed")) return new TsqlError(2627, "Violation of PRIMARY KEY or UNIQUE constraint. Cannot insert duplicate key (" + m + ").", 14);
            if (m.StartsWith("NOT NULL constraint failed:"))
            {
                var tc = After("NOT NULL constraint failed:").Split('.');
                return new TsqlError(515, "Cannot insert the value NULL into column '" + tc.Last() + "', table '" + tc.First() + "'; column does not allow nulls.");
            }
            if (m.Contains("already exists")) return new TsqlError(2714, "There is already an object named " + m.Replace(" already exists", "").Replace("table ", "").Replace("view ", "") + " in the database.");
            if (m.Contains("syntax error")) return new TsqlError(102, "Incorrect syntax: " + m);
            return new TsqlError(50000, m);
        }

        void Rpc(TdsIn m)
        {
            m.SkipAllHeaders();
            while (!m.End)
            {
                int nl = m.U16();
                string name = nl == 0xFFFF ? (m.U16() == 10 ? "sp_executesql" : "sp_prepexec") : m.UStr(nl);
                m.U16();
                var args = new List<Arg>(); var f = new Frame { InProc = true, Proc = name };
                try
                {
                    while (!m.End && m.B[m.P] != 0xFF && m.B[m.P] != 0x80)
                    {
                        var a = new Arg { Ordinal = (ushort)args.Count, Name = m.UStr(m.U8()) };
                        byte st = m.U8(); a.Out = (st & 1) != 0; a.Omitted = (st & 2) != 0; a.Value = m.TypedValue();
                        args.Add(a);
                    }
                    int ret = Call(name, args, f);
                    o.ReturnStatus(ret);
                    foreach (var a in args) if (a.Out && a.Type != null) o.ReturnValue(a.Ordinal, a.Name, a.Type, a.Value);
                    o.Done(0xFE, (ushort)(m.End ? 0 : 1), 0, 0);
                }
                catch (Exception e) when (!(e is IOException)) { Fail(e, f, 0xFE); return; }
                if (!m.End) m.P++;
            }
        }

        void Tm(TdsIn m)
        {
            m.SkipAllHeaders();
            int req = m.U16();
            try
            {
                if (req == 5) { m.U8(); m.UStr(m.U8()); Begin(); }
                else if (req == 7 || req == 8 || req == 9)
                {
                    string n = m.UStr(m.U8());
                    if (req == 9) Exec("SAVEPOINT " + Translator.Q(n));
                    else if (req == 8 && n != "") Exec("ROLLBACK TO " + Translator.Q(n));
                    else if (tran > 0) { tran = 1; End(req == 7); }
                }
                o.Done(0xFD, 0, 0, 0);
            }
            catch (Exception e) { Fail(e, new Frame(), 0xFD); }
        }

        void Begin()
        {
            if (tran++ > 0) return;
            // BEGIN IMMEDIATE takes SQLite's write lock on the whole database file. A second
            // session that writes then waits, up to the 10 second busy timeout set in Open, or
            // fails. SQL Server locks only the rows and pages touched.
            Exec("BEGIN IMMEDIATE");
            o.EnvChangeBin(8, BitConverter.GetBytes(++tranId), new byte[0]);
        }

        void End(bool commit)
        {
            if (tran == 0) throw new TsqlError(commit ? 3902 : 3903, "The " + (commit ? "COMMIT" : "ROLLBACK") + " TRANSACTION request has no corresponding BEGIN TRANSACTION.");
            if (commit && --tran > 0) return;
            tran = 0;
            Exec(commit ? "COMMIT" : "ROLLBACK");
            o.EnvChangeBin(commit ? (byte)9 : (byte)10, new byte[0], BitConverter.GetBytes(tranId));
        }

        // ---- SQLite ----

        SqliteConnection Conn()
        {
            int g = srv.Gen(db);
            if (conn != null && g == gen) return conn;
            conn?.Dispose(); conn = null; attached.Clear(); tran = 0;
            conn = srv.Open(db); gen = g;
            return conn;
        }

        void Exec(string sql) { using (var c = new SqliteCommand(sql, Conn())) c.ExecuteNonQuery(); }

        /// <summary>Schema name for a database named in a query: "" for the current one, else it is attached.</summary>
        string DbRef(string name)
        {
            if (name == null) return db;
            if (name.Equals(db, StringComparison.OrdinalIgnoreCase)) return "";
            if (attached.Add(name))
            {
                if (!srv.Exists(name)) { attached.Remove(name); throw new TsqlError(911, "Database '" + name + "' does not exist. Make sure that the name is entered correctly."); }
                using (var c = new SqliteCommand("ATTACH DATABASE @p AS " + Translator.Q(name), Conn()))
                { c.Parameters.Add(new SqliteParameter("@p", srv.PathOf(name))); c.ExecuteNonQuery(); }
            }
            return name;
        }

        Translator Tr(Frame f = null) => new Translator(DbRef, v => f != null && f.Vars.TryGetValue(v, out var x) ? x.Type : null);

        object VarValue(string v, Frame f)
        {
            if (v == "__rowcount") return rowcount;
            if (v == "__trancount") return (long)tran;
            if (f.Vars.TryGetValue(v, out var x)) return x.Val;
            throw new TsqlError(137, "Must declare the scalar variable \"@" + v + "\".");
        }

        SqliteCommand Cmd(string sql, Translator tr, Frame f)
        {
            var c = new SqliteCommand(sql, Conn());
            foreach (var v in tr.Vars) c.Parameters.Add(new SqliteParameter("@" + v, SqlType.ToSqlite(VarValue(v, f))));
            return c;
        }

        object Scalar(List<Tok> t, int a, int b, Frame f)
        {
            var tr = Tr(f); string sql = "SELECT " + tr.Sql(t, a, b);
            using (var c = Cmd(sql, tr, f)) return c.ExecuteScalar() ?? DBNull.Value;
        }

        bool Cond(List<Tok> t, Frame f)
        {
            var tr = Tr(f); string sql = "SELECT CASE WHEN " + tr.Sql(t) + " THEN 1 ELSE 0 END";
            using (var c = Cmd(sql, tr, f)) return Convert.ToInt64(c.ExecuteScalar(), Inv) == 1;
        }

        void Done(Frame f, long count, ushort cmd) =>
            o.Done(f.InProc ? (byte)0xFF : (byte)0xFD, (ushort)(nocount ? 1 : 0x11), cmd, count);

        /// <summary>Runs a query and sends its rows, typed from the declared column types (or from the values).</summary>
        void Query(string sql, Translator tr, Frame f)
        {
            using (var c = Cmd(sql, tr, f))
            using (var r = c.ExecuteReader())
            {
                if (r.FieldCount == 0) { rowcount = Math.Max(0, r.RecordsAffected); Done(f, rowcount, 0xC3); return; }
                int n = r.FieldCount; var decl = new string[n]; var rows = new List<object[]>();
                for (int i = 0; i < n; i++) decl[i] = r.GetDataTypeName(i);
                while (r.Read())
                {
                    var row = new object[n];
                    for (int i = 0; i < n; i++) row[i] = r.GetValue(i);
                    rows.Add(row);
                }
                var cols = new List<Col>();
                for (int i = 0; i < n; i++)
                {
                    var ty = SqlType.FromDecl(decl[i]) ?? Infer(rows, i);
                    if (ty.F == 'i' && ty.Len == 4 && rows.Any(x => x[i] is long l && (l > int.MaxValue || l < int.MinValue))) ty = SqlType.BigInt;
                    string name = r.GetName(i); // an expression without alias has no name, as under SQL Server
                    if (name.IndexOfAny(new[] { '(', '\'', '@' }) >= 0 || name.Length > 0 && char.IsDigit(name[0])) name = "";
                    cols.Add(new Col { Name = name, Type = ty, Identity = decl[i] == "INTEGER" });
                }
                Send(cols, rows, f);
            }
        }

        static SqlType Infer(List<object[]> rows, int i)
        {
            var vals = rows.Select(x => x[i]).Where(v => !(v is DBNull)).ToList();
            if (vals.Count == 0) return SqlType.Int;
            if (vals.Any(v => v is string)) return SqlType.NVarChar;
            if (vals.Any(v => v is byte[])) return SqlType.VarBinary;
            if (vals.Any(v => v is double)) return SqlType.Float;
            return vals.Any(v => (long)v > int.MaxValue || (long)v < int.MinValue) ? SqlType.BigInt : SqlType.Int;
        }

        void Send(List<Col> cols, List<object[]> rows, Frame f)
        {
            foreach (var row in rows) for (int i = 0; i < cols.Count; i++) row[i] = cols[i].Type.Convert(row[i]);
            for (int i = 0; i < cols.Count; i++)
            {
                var ty = cols[i].Type;
                if ((ty.F == 's' || ty.F == 'x') && !ty.IsMax &&
                    rows.Any(x => x[i] is string s && s.Length > Math.Min(ty.Len == 0 ? 4000 : ty.Len, 4000) || x[i] is byte[] b && b.Length > (ty.Len == 0 ? 8000 : ty.Len)))
                    cols[i].Type = ty.WithMax();
            }
            o.ColMetadata(cols);
            foreach (var row in rows) o.Row(cols, row);
            rowcount = rows.Count;
            Done(f, rows.Count, 0xC1);
        }

        // ---- statements ----

        void CheckAttention()
        {
            // Attention is seen only between statements and between loop passes. A SQLite
            // statement that is already running finishes before the cancel is answered, while SQL
            // Server stops the running statement.
            if (!sock.Poll(0, System.Net.Sockets.SelectMode.SelectRead)) return;
            if (sock.Available == 0) throw new IOException("client gone");
            if (TdsIn.Read(net)?.Type == 6) throw new Attention();
        }

        Flow RunAll(List<Stmt> l, Frame f)
        {
            foreach (var s in l) { var r = Run(s, f); if (r != Flow.Next) return r; }
            return Flow.Next;
        }

        Flow Run(Stmt s, Frame f)
        {
            switch (s.Kind)
            {
                case "BLOCK": return RunAll(s.Body, f);
                case "IF": return Cond(s.T, f) ? Run(s.A, f) : s.B != null ? Run(s.B, f) : Flow.Next;
                case "WHILE":
                    while (Cond(s.T, f)) { CheckAttention(); var r = Run(s.A, f); if (r == Flow.Break) break; if (r == Flow.Return) return r; }
                    return Flow.Next;
            }
            CheckAttention();
            var t = s.T; int n = t.Count;
            switch (s.First)
            {
                case "SELECT": Select(t, f); break;
                case "INSERT": case "UPDATE": case "DELETE":
                    if (s.First == "INSERT" && !t[1].Is("INTO")) t.Insert(1, new Tok(TK.Word, "INTO", 0));
                    if (s.First == "DELETE" && !t[1].Is("FROM")) t.Insert(1, new Tok(TK.Word, "FROM", 0));
                    var tr = Tr(f); string sql = tr.Sql(t);
                    using (var c = Cmd(sql, tr, f)) rowcount = c.ExecuteNonQuery();
                    Done(f, rowcount, (ushort)(s.First == "INSERT" ? 0xC3 : s.First == "UPDATE" ? 0xC5 : 0xC4));
                    break;
                case "CREATE": case "ALTER": Ddl(s, f); break;
                case "DROP": Drop(t); break;
                case "USE": Use(t[1].T); break;
                case "SET": Set(t, f); break;
                case "DECLARE": Declare(t, f); break;
                case "EXEC": case "EXECUTE": ExecStmt(t, 1, f); break;
                case "RETURN":
                    if (n > 1) f.Ret = (int)SqlType.Int.Convert(Scalar(t, 1, n, f));
                    return Flow.Return;
                case "PRINT": o.Message(false, 0, 0, SqlType.Str(Scalar(t, 1, n, f)) ?? "", f.Proc); break;
                case "RAISERROR": Raise(t, f); break;
                case "BEGIN": Begin(); break;
                case "COMMIT": End(true); break;
                case "ROLLBACK": End(false); break;
                case "TRUNCATE":
                    { int i = 2; string name = ObjName(t, ref i); Exec("DELETE FROM " + Translator.Q(name)); }
                    try { using (var c = new SqliteCommand("DELETE FROM sqlite_sequence WHERE name = @p", Conn())) { c.Parameters.Add(new SqliteParameter("@p", TSql.Unquote(t.Last().T))); c.ExecuteNonQuery(); } }
                    catch (SqliteException) { }
                    break;
                // These are accepted and do nothing. SAVE TRANSACTION sets no savepoint here (only
                // the transaction-manager request does), and permissions are not kept, unlike SQL
                // Server.
                case "SAVE": case "GRANT": case "DENY": case "REVOKE": break;
                case "BREAK": return Flow.Break;
                case "CONTINUE": return Flow.Continue;
                default:
                    if (t[0].IsName && LoadProc(t[0].T) != null) { ExecStmt(t, 0, f); break; }
                    throw new TsqlError(102, "Incorrect syntax near '" + t[0].T + "'.");
            }
            return Flow.Next;
        }

        static string ObjName(List<Tok> t, ref int i)
        {
            string last = null;
            while (i < t.Count)
            {
                if (t[i].IsName) last = t[i++].T;
                if (i < t.Count && t[i].Is(".")) i++; else break;
            }
            if (last == null) throw new TsqlError(102, "Incorrect syntax near '" + (i < t.Count ? t[i].T : "end of batch") + "'.");
            return last;
        }

        void Select(List<Tok> t, Frame f)
        {
            int i = 1;
            while (i < t.Count && t[i].IsAny("DISTINCT", "ALL", "TOP")) i += t[i].Is("TOP") ? 2 : 1;
            if (!(i + 1 < t.Count && t[i].K == TK.Var && t[i + 1].Is("=")))
            {
                var tr = Tr(f); Query(tr.Sql(t), tr, f); return;
            }
            // SELECT @a = expr, @b = expr [FROM ...]: the last row's values are assigned
            var targets = new List<string>(); var q = new List<Tok> { t[0] };
            while (i < t.Count)
            {
                targets.Add(t[i].T.Substring(1).ToLowerInvariant()); i += 2;
                while (i < t.Count && !t[i].Is(",") && !t[i].Is("FROM")) q.Add(t[i++]);
                if (i < t.Count && t[i].Is(",")) { q.Add(t[i++]); continue; }
                break;
            }
            q.AddRange(t.Skip(i));
            var tr2 = Tr(f); string sql = tr2.Sql(q); rowcount = 0;
            using (var c = Cmd(sql, tr2, f)) using (var r = c.ExecuteReader())
                while (r.Read())
                {
                    rowcount++;
                    for (int k = 0; k < targets.Count; k++) Assign(f, targets[k], r.GetValue(k));
                }
        }

        void Assign(Frame f, string name, object raw)
        {
            if (!f.Vars.TryGetValue(name, out var v)) throw new TsqlError(137, "Must declare the scalar variable \"@" + name + "\".");
            v.Val = v.Type.Convert(raw);
        }

        void Set(List<Tok> t, Frame f)
        {
            if (t.Count > 2 && t[1].K == TK.Var)
            {
                string name = t[1].T.Substring(1).ToLowerInvariant();
                if (t[2].Is("+=") || t[2].Is("-="))
                {
                    var e = new List<Tok> { new Tok(TK.Var, t[1].T, 0), new Tok(TK.Op, t[2].T.Substring(0, 1), 0), new Tok(TK.Op, "(", 0) };
                    e.AddRange(t.Skip(3)); e.Add(new Tok(TK.Op, ")", 0));
                    Assign(f, name, Scalar(e, 0, e.Count, f));
                }
                else Assign(f, name, Scalar(t, 3, t.Count, f));
                rowcount = 1;
            }
            else if (t.Count > 2 && t[1].Is("NOCOUNT")) nocount = t[2].Is("ON");
        }

        void Declare(List<Tok> t, Frame f)
        {
            int i = 1;
            while (i < t.Count)
            {
                if (t[i].Is(",")) { i++; continue; }
                string name = t[i++].T.Substring(1).ToLowerInvariant();
                if (i < t.Count && t[i].Is("AS")) i++;
                if (t[i].IsAny("TABLE", "CURSOR")) throw new TsqlError(50000, "DECLARE ... " + t[i].T.ToUpperInvariant() + " is not supported by this server.");
                var v = new Var { Type = TSql.ParseType(t, ref i) };
                f.Vars[name] = v;
                if (i < t.Count && t[i].Is("="))
                {
                    int s = ++i; while (i < t.Count && !t[i].Is(",")) i = t[i].Is("(") ? TSql.Match(t, i) + 1 : i + 1;
                    v.Val = v.Type.Convert(Scalar(t, s, i, f));
                }
            }
        }

        void Raise(List<Tok> t, Frame f)
        {
            int a = t[1].Is("(") ? 2 : 1, b = t[1].Is("(") ? TSql.Match(t, 1) : t.Count;
            var args = new List<object>(); int s = a;
            for (int i = a; i <= b; i = i < b && t[i].Is("(") ? TSql.Match(t, i) + 1 : i + 1)
                if (i == b || t[i].Is(",")) { args.Add(Scalar(t, s, i, f)); s = i + 1; }
            string msg = SqlType.Str(args[0]) ?? ""; int k = 3;
            // Only %s, %d, %i and %u are replaced, each by the plain text of the next argument
            // after the state, so width, precision and flags are dropped. A number given as the
            // first argument is used as the message text itself, not looked up as a message id.
            msg = System.Text.RegularExpressions.Regex.Replace(msg, "%[-+ 0#]*\\d*[sdiu]", _ => k < args.Count ? SqlType.Str(args[k++]) : "");
            // Severity 11 and above becomes an error numbered 50000, whatever the state. Anything
            // above 18 is lowered to 18, so the connection is never ended, where SQL Server ends
            // it at severity 20 and above.
            int sev = args.Count > 1 ? Convert.ToInt32(args[1], Inv) : 16;
            if (sev > 10) throw new TsqlError(50000, msg, (byte)Math.Min(sev, 18));
            o.Message(false, 50000, (byte)sev, msg, f.Proc);
        }

        void Use(string name)
        {
            if (!srv.Exists(name)) throw new TsqlError(911, "Database '" + name + "' does not exist. Make sure that the name is entered correctly.");
            // USE here ends any open transaction. Disposing the connection drops the transaction
            // uncommitted and the count goes to 0, whereas under SQL Server a transaction stays
            // open across USE.
            string old = db; db = name; conn?.Dispose(); conn = null; attached.Clear(); tran = 0;
            o.EnvChange(1, name, old);
        }

        // ---- DDL ----

        void Ddl(Stmt s, Frame f)
        {
            var t = s.T; bool alter = s.First == "ALTER"; int i = 2;
            switch (t[1].T.ToUpperInvariant())
            {
                case "TABLE":
                    if (alter) AlterTable(t); else CreateTable(t);
                    break;
                case "VIEW":
                    {
                        string name = ObjName(t, ref i);
                        string cols = t[i].Is("(") ? "(" + string.Join(", ", t.GetRange(i + 1, TSql.Match(t, i) - i - 1).Where(x => x.IsName).Select(x => Translator.Q(x.T))) + ") " : "";
                        while (!t[i].Is("AS")) i++;
                        // ALTER VIEW of a view that does not exist simply creates it here, where
                        // SQL Server fails because there is no such object.
                        if (alter) Exec("DROP VIEW IF EXISTS " + Translator.Q(name));
                        Exec("CREATE VIEW " + Translator.Q(name) + " " + cols + "AS " + Tr().Sql(t, i + 1, t.Count));
                        break;
                    }
                case "PROC": case "PROCEDURE":
                    {
                        string name = ObjName(t, ref i);
                        if (i < t.Count && t[i].Is(";")) i += 2;
                        int d0 = i;
                        while (i < t.Count && !(t[i].Is("AS") && t[i - 1].K != TK.Var)) i = t[i].Is("(") ? TSql.Match(t, i) + 1 : i + 1;
                        if (i >= t.Count) throw new TsqlError(102, "Incorrect syntax near '" + t[t.Count - 1].T + "': AS expected.");
                        int d1 = i;
                        for (int j = d0; j < d1; j = t[j].Is("(") ? TSql.Match(t, j) + 1 : j + 1) if (t[j].IsAny("WITH", "FOR")) { d1 = j; break; }
                        TSql.ParseDecls(t, d0, d1);
                        string decl = d0 < d1 ? s.Src.Substring(t[d0].Pos, t[d1].Pos - t[d0].Pos) : "";
                        // ALTER PROCEDURE on a name that has no procedure stores it as a new one,
                        // where SQL Server fails because the object does not exist.
                        if (!alter && LoadProc(name) != null) throw new TsqlError(2714, "There is already an object named '" + name + "' in the database.");
                        using (var c = new SqliteCommand("INSERT OR REPLACE INTO __procs (name, params, body) VALUES (@n, @p, @b)", Conn()))
                        {
                            c.Parameters.Add(new SqliteParameter("@n", name)); c.Parameters.Add(new SqliteParameter("@p", decl));
                            c.Parameters.Add(new SqliteParameter("@b", s.Src.Substring(t[i].Pos + 2)));
                            c.ExecuteNonQuery();
                        }
                        break;
                    }
                case "DATABASE": if (!alter) srv.Create(t[2].T); break;
                // No index is created: CREATE INDEX and its variants succeed but leave the table
                // as it was, so a UNIQUE index enforces nothing here, unlike SQL Server.
                case "INDEX": case "UNIQUE": case "CLUSTERED": case "NONCLUSTERED": break;
                default: throw new TsqlError(50000, s.First + " " + t[1].T.ToUpperInvariant() + " is not supported by this server.");
            }
            o.Done(f.InProc ? (byte)0xFF : (byte)0xFD, 1, 0, 0);
        }

        static readonly string[] ColOpts = { "NOT", "NULL", "CONSTRAINT", "PRIMARY", "UNIQUE", "REFERENCES", "CHECK", "IDENTITY", "COLLATE", "FOREIGN", "ROWGUIDCOL", "DEFAULT" };

        /// <summary>One column of CREATE TABLE / ALTER TABLE ADD in SQLite's terms; null for a computed column.</summary>
        string Column(List<Tok> d, ref string identity, List<string> stamps)
        {
            string name = d[0].T; int j = 1;
            if (d[j].Is("AS")) return null;
            var ty = TSql.ParseType(d, ref j);
            bool notNull = false, pk = false, uniq = false, idn = false; string def = null;
            while (j < d.Count)
            {
                var x = d[j];
                if (x.Is("IDENTITY")) { idn = true; j++; if (j < d.Count && d[j].Is("(")) j = TSql.Match(d, j) + 1; }
                else if (x.Is("NOT") && j + 1 < d.Count && d[j + 1].Is("NULL")) { notNull = true; j += 2; }
                else if (x.Is("CONSTRAINT") || x.Is("COLLATE")) j += 2;
                else if (x.Is("DEFAULT"))
                {
                    int s = ++j; while (j < d.Count && !d[j].IsAny(ColOpts)) j = d[j].Is("(") ? TSql.Match(d, j) + 1 : j + 1;
                    def = Tr().Sql(d, s, j);
                }
                else if (x.Is("PRIMARY")) { pk = true; j += 2; }
                else if (x.Is("UNIQUE")) { uniq = true; j++; }
                else if (x.IsAny("REFERENCES", "CHECK", "FOREIGN"))
                {
                    // A column's REFERENCES and CHECK clauses are skipped whole, so neither is
                    // enforced, unlike SQL Server.
                    j++; while (j < d.Count && !d[j].IsAny(ColOpts)) j = d[j].Is("(") ? TSql.Match(d, j) + 1 : j + 1;
                }
                else j++;
            }
            if (idn) { identity = name; return Translator.Q(name) + " INTEGER PRIMARY KEY AUTOINCREMENT"; }
            // A timestamp or rowversion column gets 8 random bytes on insert and, through the
            // trigger Stamp creates, on each update. SQL Server's values rise with every change in
            // the database, so here they show only that a row changed, not which change came
            // later.
            bool stamp = ty.Name == "timestamp" || ty.Name == "rowversion";
            if (stamp) stamps.Add(name);
            // String columns get SQLite's NOCASE collation, which folds only ASCII letters, while
            // SQL Server's case-insensitive collations also fold accented and other non-ASCII
            // letters.
            return Translator.Q(name) + " " + ty.Mangle() + (notNull ? " NOT NULL" : "") + (def != null ? " DEFAULT (" + def + ")" : stamp ? " DEFAULT (randomblob(8))" : "")
                + (pk ? " PRIMARY KEY" : "") + (uniq ? " UNIQUE" : "") + (ty.F == 's' ? " COLLATE NOCASE" : "");
        }

        static List<List<Tok>> Split(List<Tok> t, int a, int b)
        {
            var l = new List<List<Tok>>(); int s = a;
            for (int i = a; i <= b; i = i < b && t[i].Is("(") ? TSql.Match(t, i) + 1 : i + 1)
                if (i == b || t[i].Is(",")) { if (i > s) l.Add(t.GetRange(s, i - s)); s = i + 1; }
            return l;
        }

        static string KeyCols(List<Tok> d)
        {
            int p = d.FindIndex(x => x.Is("("));
            return "(" + string.Join(", ", d.GetRange(p + 1, TSql.Match(d, p) - p - 1).Where(x => x.IsName && !x.IsAny("ASC", "DESC")).Select(x => Translator.Q(x.T))) + ")";
        }

        void CreateTable(List<Tok> t)
        {
            int i = 2; string name = ObjName(t, ref i);
            if (i >= t.Count || !t[i].Is("(")) throw new TsqlError(102, "Incorrect syntax near '" + name + "'.");
            int end = TSql.Match(t, i); string identity = null; var stamps = new List<string>();
            var cols = new List<string>(); var keys = new List<List<Tok>>();
            foreach (var d0 in Split(t, i + 1, end))
            {
                var d = d0[0].Is("CONSTRAINT") ? d0.Skip(2).ToList() : d0;
                // Table-level FOREIGN KEY, CHECK and INDEX entries are collected, but only PRIMARY
                // and UNIQUE entries become SQLite clauses below, so foreign keys and checks are
                // not enforced, unlike SQL Server.
                if (d[0].IsAny("PRIMARY", "UNIQUE", "FOREIGN", "CHECK", "INDEX")) { keys.Add(d); continue; }
                var c = Column(d, ref identity, stamps);
                if (c != null) cols.Add(c);
            }
            foreach (var k in keys)
            {
                if (k[0].Is("PRIMARY"))
                {
                    string kc = KeyCols(k);
                    if (identity == null) cols.Add("PRIMARY KEY " + kc);
                    else if (kc != "(" + Translator.Q(identity) + ")") cols.Add("UNIQUE " + kc);
                }
                else if (k[0].Is("UNIQUE")) cols.Add("UNIQUE " + KeyCols(k));
            }
            Exec("CREATE TABLE " + Translator.Q(name) + " (" + string.Join(", ", cols) + ")");
            foreach (var s in stamps) Stamp(name, s);
        }

        void Stamp(string table, string col) =>
            Exec("CREATE TRIGGER " + Translator.Q("__ts_" + table + "_" + col) + " AFTER UPDATE ON " + Translator.Q(table) + " BEGIN UPDATE " + Translator.Q(table)
                + " SET " + Translator.Q(col) + " = randomblob(8) WHERE rowid = NEW.rowid; END");

        void AlterTable(List<Tok> t)
        {
            int i = 2; string name = ObjName(t, ref i);
            if (i < t.Count && t[i].Is("WITH")) i += 2;
            if (i < t.Count && t[i].Is("ADD") && !(i + 1 < t.Count && t[i + 1].IsAny("CONSTRAINT", "PRIMARY", "FOREIGN", "UNIQUE", "CHECK", "DEFAULT")))
            {
                foreach (var d in Split(t, i + 1, t.Count))
                {
                    string identity = null; var stamps = new List<string>(); var c = Column(d, ref identity, stamps);
                    if (c != null) Exec("ALTER TABLE " + Translator.Q(name) + " ADD COLUMN " + c);
                    foreach (var s in stamps) Stamp(name, s);
                }
            }
            else if (i + 2 < t.Count && t[i].Is("DROP") && t[i + 1].Is("COLUMN"))
                Exec("ALTER TABLE " + Translator.Q(name) + " DROP COLUMN " + Translator.Q(t[i + 2].T));
            // constraints (ADD CONSTRAINT, NOCHECK, DROP CONSTRAINT) and ALTER COLUMN are not kept
        }

        void Drop(List<Tok> t)
        {
            string kind = t[1].T.ToUpperInvariant(); int i = 2; bool ifExists = false;
            if (i + 1 < t.Count && t[i].Is("IF") && t[i + 1].Is("EXISTS")) { ifExists = true; i += 2; }
            if (kind == "PROC") kind = "PROCEDURE";
            while (i < t.Count)
            {
                if (t[i].Is(",")) { i++; continue; }
                string name = ObjName(t, ref i);
                switch (kind)
                {
                    case "DATABASE": srv.Drop(name); break;
                    case "TABLE": case "VIEW": case "PROCEDURE":
                        bool found;
                        string sql = kind == "PROCEDURE" ? "SELECT count(*) FROM __procs WHERE name = @p" : "SELECT count(*) FROM sqlite_master WHERE type = '" + kind.ToLowerInvariant() + "' AND name = @p COLLATE NOCASE";
                        using (var c = new SqliteCommand(sql, Conn())) { c.Parameters.Add(new SqliteParameter("@p", name)); found = Convert.ToInt64(c.ExecuteScalar(), Inv) > 0; }
                        if (!found)
                        {
                            if (ifExists) break;
                            throw new TsqlError(3701, "Cannot drop the " + kind.ToLowerInvariant() + " '" + name + "', because it does not exist or you do not have permission.");
                        }
                        if (kind == "PROCEDURE") { using (var c = new SqliteCommand("DELETE FROM __procs WHERE name = @p", Conn())) { c.Parameters.Add(new SqliteParameter("@p", name)); c.ExecuteNonQuery(); } }
                        else Exec("DROP " + kind + " " + Translator.Q(name));
                        break;
                }
            }
        }

        // ---- procedures ----

        sealed class Proc { public string Name, Params, Body; }

        Proc LoadProc(string name)
        {
            using (var c = new SqliteCommand("SELECT name, params, body FROM __procs WHERE name = @p", Conn()))
            {
                c.Parameters.Add(new SqliteParameter("@p", name));
                using (var r = c.ExecuteReader()) return r.Read() ? new Proc { Name = r.GetString(0), Params = r.GetString(1), Body = r.GetString(2) } : null;
            }
        }

        static List<PDecl> Decls(string text) { var t = TSql.Lex(text ?? ""); return TSql.ParseDecls(t, 0, t.Count); }

        /// <summary>EXEC [@ret =] name [[@p =] value [OUTPUT], ...]  or  EXEC ('sql').</summary>
        void ExecStmt(List<Tok> t, int i, Frame f)
        {
            string retVar = null;
            if (i + 1 < t.Count && t[i].K == TK.Var && t[i + 1].Is("=")) { retVar = t[i].T.Substring(1).ToLowerInvariant(); i += 2; }
            if (t[i].Is("("))
            {
                int j = TSql.Match(t, i); string sql = SqlType.Str(Scalar(t, i + 1, j, f)) ?? "";
                RunAll(TSql.Parse(sql), new Frame { InProc = f.InProc, Proc = f.Proc });
                return;
            }
            int a = i; while (i < t.Count && (t[i].IsName || t[i].Is("."))) i++;
            string name = string.Join(".", t.GetRange(a, i - a).Select(x => x.T));
            var args = new List<Arg>();
            foreach (var d in Split(t, i, t.Count))
            {
                var arg = new Arg(); int s = 0, e = d.Count;
                if (d.Count > 2 && d[0].K == TK.Var && d[1].Is("=")) { arg.Name = d[0].T; s = 2; }
                if (d[e - 1].IsAny("OUTPUT", "OUT")) { arg.Out = true; e--; if (d[s].K == TK.Var) arg.OutVar = d[s].T.Substring(1).ToLowerInvariant(); }
                if (e - s == 1 && d[s].Is("DEFAULT")) arg.Omitted = true; else arg.Value = Scalar(d, s, e, f);
                args.Add(arg);
            }
            int ret = Call(name, args, new Frame { InProc = true, Proc = name });
            foreach (var a2 in args) if (a2.OutVar != null && a2.Type != null) Assign(f, a2.OutVar, a2.Value);
            if (retVar != null) Assign(f, retVar, ret);
            o.ReturnStatus(ret);
            o.Done(f.InProc ? (byte)0xFF : (byte)0xFE, 1, 0xE0, 0);
        }

        /// <summary>Calls a stored procedure (or sp_executesql / the parameter catalog) with the given arguments.</summary>
        int Call(string name, List<Arg> args, Frame f)
        {
            // Only the last name part is used, so a procedure named with a schema or another
            // database (x.dbo.p) is still looked up in the current database, where SQL Server
            // would run it in the named database.
            var nt = TSql.Lex(name); string pn = nt.Count > 0 ? nt.Last(x => x.IsName).T : name;
            switch (pn.ToLowerInvariant())
            {
                case "sp_executesql": f.Proc = ""; return ExecuteSql(args, f);
                case "sp_procedure_params_100_managed": case "sp_procedure_params_managed": case "sp_procedure_params_rowset":
                    ParamCatalog(SqlType.Str((args.FirstOrDefault(a => a.Name.Equals("@procedure_name", StringComparison.OrdinalIgnoreCase)) ?? args[0]).Value), f);
                    return 0;
            }
            var p = LoadProc(pn);
            if (p == null)
            {
                if (pn.StartsWith("sp_", StringComparison.OrdinalIgnoreCase)) return 0; // system procedures (logins, roles): nothing to do here
                throw new TsqlError(2812, "Could not find stored procedure '" + name + "'.");
            }
            f.Proc = p.Name;
            Bind(Decls(p.Params), args, 0, f, p.Name);
            bool nc = nocount;
            try { RunAll(TSql.Parse(p.Body), f); }
            finally { nocount = nc; }
            Outputs(args, f);
            return f.Ret;
        }

        void Bind(List<PDecl> decls, List<Arg> args, int from, Frame f, string proc)
        {
            int pos = 0; var set = new HashSet<PDecl>();
            for (int k = from; k < args.Count; k++)
            {
                var a = args[k]; PDecl d;
                // Positional arguments take declarations in order, counting only the positional
                // ones, even when they follow named ones, which SQL Server refuses. A declaration
                // that is both named and reached by position is bound twice, and the later binding
                // wins.
                if (string.IsNullOrEmpty(a.Name))
                {
                    if (pos >= decls.Count) throw new TsqlError(8144, "Procedure or function " + proc + " has too many arguments specified.");
                    d = decls[pos++];
                }
                else
                {
                    d = decls.FirstOrDefault(x => x.Name.Equals(a.Name, StringComparison.OrdinalIgnoreCase));
                    if (d == null) throw new TsqlError(8145, a.Name + " is not a parameter for procedure " + proc + ".");
                }
                a.Name = d.Name; a.Type = d.Out ? d.Type : null;
                if (a.Omitted) continue;
                f.Vars[d.Name.Substring(1).ToLowerInvariant()] = new Var { Type = d.Type, Val = d.Type.Convert(a.Value) };
                set.Add(d);
            }
            foreach (var d in decls.Where(x => !set.Contains(x)))
            {
                if (d.Default == null && !d.Out) throw new TsqlError(201, "Procedure or function '" + proc + "' expects parameter '" + d.Name + "', which was not supplied.");
                f.Vars[d.Name.Substring(1).ToLowerInvariant()] = new Var { Type = d.Type, Val = d.Default == null ? DBNull.Value : d.Type.Convert(Scalar(d.Default, 0, d.Default.Count, new Frame())) };
            }
        }

        static void Outputs(List<Arg> args, Frame f)
        {
            foreach (var a in args)
                if (a.Out && a.Type != null && f.Vars.TryGetValue(a.Name.Substring(1).ToLowerInvariant(), out var v)) a.Value = v.Val;
                else a.Type = null;
        }

        /// <summary>sp_executesql @stmt, @params, @p1 = ..., as SqlCommand sends CommandType.Text with parameters.</summary>
        int ExecuteSql(List<Arg> args, Frame f)
        {
            string sql = SqlType.Str(args[0].Value) ?? "";
            Bind(args.Count > 1 ? Decls(SqlType.Str(args[1].Value)) : new List<PDecl>(), args, 2, f, "sp_executesql");
            RunAll(TSql.Parse(sql), f);
            Outputs(args, f);
            return f.Ret;
        }

        /// <summary>The parameter rows SqlCommandBuilder.DeriveParameters reads (sp_procedure_params_100_managed's columns).</summary>
        void ParamCatalog(string name, Frame f)
        {
            var p = LoadProc(TSql.Unquote(name ?? ""));
            var cols = new List<Col>();
            void C(string n, SqlType t) => cols.Add(new Col { Name = n, Type = t });
            C("PARAMETER_NAME", SqlType.NVarChar); C("PARAMETER_TYPE", SqlType.SmallInt); C("MANAGED_DATA_TYPE", SqlType.SmallInt);
            C("CHARACTER_MAXIMUM_LENGTH", SqlType.Int); C("NUMERIC_PRECISION", SqlType.SmallInt); C("NUMERIC_SCALE", SqlType.SmallInt);
            C("TYPE_CATALOG_NAME", SqlType.NVarChar); C("TYPE_SCHEMA_NAME", SqlType.NVarChar); C("TYPE_NAME", SqlType.NVarChar);
            C("XML_CATALOGNAME", SqlType.NVarChar); C("XML_SCHEMANAME", SqlType.NVarChar); C("XML_SCHEMACOLLECTIONNAME", SqlType.NVarChar);
            C("SS_DATETIME_PRECISION", SqlType.Int);
            var rows = new List<object[]>();
            object[] Row(string n, short dir, SqlType t) => new object[] { n, dir, (short)t.DbType,
                t.F == 's' || t.F == 'x' ? (object)(t.IsMax ? -1 : t.Len == 0 ? (t.F == 's' ? 4000 : 8000) : t.Len) : DBNull.Value,
                (short)(t.F == 'd' ? t.Prec : t.F == 'i' ? 10 : 0), (short)t.Scale, DBNull.Value, DBNull.Value, t.Name,
                DBNull.Value, DBNull.Value, DBNull.Value, t.F == 't' ? (object)3 : DBNull.Value };
            if (p != null)
            {
                rows.Add(Row("@RETURN_VALUE", 4, SqlType.Int));
                foreach (var d in Decls(p.Params)) rows.Add(Row(d.Name, (short)(d.Out ? 2 : 1), d.Type));
            }
            Send(cols, rows, f);
        }
    }
}
