// Stands in for Microsoft SQL Server: reads the T-SQL subset (tokens, statements, IF/WHILE/BEGIN..END blocks,
// parameter declarations) and rewrites expressions and queries into SQLite's dialect.
using System;
using System.Collections.Generic;
using System.Globalization;
using System.Linq;
using System.Text;

namespace SqlServerStandIn
{
    /// <summary>
    /// Tokenises a T-SQL batch, splits it into statements and IF, WHILE and BEGIN..END blocks
    /// without full grammar, reads parameter declarations, and rewrites token runs into SQLite SQL,
    /// changing some T-SQL results along the way.
    /// </summary>
    enum TK { Word, Name, Str, Num, Var, SysVar, Op }

    sealed class Tok
    {
        public TK K; public string T; public int Pos;
        public Tok(TK k, string t, int pos) { K = k; T = t; Pos = pos; }
        public bool Is(string s) => K == TK.Word ? string.Equals(T, s, StringComparison.OrdinalIgnoreCase) : K == TK.Op && T == s;
        public bool IsAny(params string[] s) => s.Any(Is);
        public bool IsName => K == TK.Word || K == TK.Name;
        public override string ToString() => T;
    }

    /// <summary>A statement: a simple one (its tokens), a BEGIN..END block, IF or WHILE.</summary>
    sealed class Stmt
    {
        public string Kind; public List<Tok> T; public List<Stmt> Body; public Stmt A, B; public string Src;
        public string First => T != null && T.Count > 0 ? T[0].T.ToUpperInvariant() : "";
    }

    /// <summary>One declared parameter of a procedure or of sp_executesql.</summary>
    sealed class PDecl { public string Name; public SqlType Type; public List<Tok> Default; public bool Out; }

    static class TSql
    {
        static readonly CultureInfo Inv = CultureInfo.InvariantCulture;

        public static List<Tok> Lex(string s)
        {
            var l = new List<Tok>(); int i = 0, n = s.Length;
            while (i < n)
            {
                char c = s[i];
                if (char.IsWhiteSpace(c)) { i++; continue; }
                if (c == '-' && i + 1 < n && s[i + 1] == '-') { while (i < n && s[i] != '\n') i++; continue; }
                if (c == '/' && i + 1 < n && s[i + 1] == '*')
                {
                    int depth = 0;
                    while (i < n)
                    {
                        if (i + 1 < n && s[i] == '/' && s[i + 1] == '*') { depth++; i += 2; }
                        else if (i + 1 < n && s[i] == '*' && s[i + 1] == '/') { i += 2; if (--depth == 0) break; }
                        else i++;
                    }
                    continue;
                }
                int st = i;
                if ((c == 'N' || c == 'n') && i + 1 < n && s[i + 1] == '\'') { i++; c = '\''; }
                if (c == '\'' || c == '[' || c == '"')
                {
                    char close = c == '[' ? ']' : c; var sb = new StringBuilder(); i++;
                    while (true)
                    {
                        if (i >= n) throw new TsqlError(105, "Unclosed quotation mark after the character string '" + sb + "'.");
                        if (s[i] == close) { if (i + 1 < n && s[i + 1] == close) { sb.Append(close); i += 2; } else { i++; break; } }
                        else sb.Append(s[i++]);
                    }
                    l.Add(new Tok(c == '\'' ? TK.Str : TK.Name, sb.ToString(), st)); continue;
                }
                if (c == '@')
                {
                    int j = i + 1; bool sys = j < n && s[j] == '@'; if (sys) j++;
                    while (j < n && (char.IsLetterOrDigit(s[j]) || s[j] == '_' || s[j] == '#' || s[j] == '$' || s[j] == '@')) j++;
                    l.Add(new Tok(sys ? TK.SysVar : TK.Var, s.Substring(i, j - i), st)); i = j; continue;
                }
                if (c == '0' && i + 1 < n && (s[i + 1] == 'x' || s[i + 1] == 'X'))
                {
                    int j = i + 2; while (j < n && Uri.IsHexDigit(s[j])) j++;
                    string hex = s.Substring(i + 2, j - i - 2); if (hex.Length % 2 == 1) hex = "0" + hex;
                    l.Add(new Tok(TK.Num, "X'" + hex + "'", st)); i = j; continue;
                }
                if (char.IsDigit(c) || (c == '.' && i + 1 < n && char.IsDigit(s[i + 1])))
                {
                    int j = i; while (j < n && (char.IsDigit(s[j]) || s[j] == '.')) j++;
                    if (j < n && (s[j] == 'e' || s[j] == 'E') && j + 1 < n && (char.IsDigit(s[j + 1]) || ((s[j + 1] == '-' || s[j + 1] == '+') && j + 2 < n && char.IsDigit(s[j + 2]))))
                    { j += 2; while (j < n && char.IsDigit(s[j])) j++; }
                    l.Add(new Tok(TK.Num, s.Substring(i, j - i), st)); i = j; continue;
                }
                if (char.IsLetter(c) || c == '_' || c == '#')
                {
                    int j = i; while (j < n && (char.IsLetterOrDigit(s[j]) || s[j] == '_' || s[j] == '#' || s[j] == '$' || s[j] == '@')) j++;
                    l.Add(new Tok(TK.Word, s.Substring(i, j - i), st)); i = j; continue;
                }
                string two = i + 1 < n ? s.Substring(i, 2) : "";
                if (two == "<=" || two == ">=" || two == "<>" || two == "!=" || two == "!<" || two == "!>" || two == "||" || two == "+=" || two == "-=")
                { l.Add(new Tok(TK.Op, two, st)); i += 2; continue; }
                l.Add(new Tok(TK.Op, c.ToString(), st)); i++;
            }
            return l;
        }

        // ---- statements ----

        static readonly HashSet<string> Starts = new HashSet<string>(StringComparer.OrdinalIgnoreCase) {
            "SELECT", "INSERT", "UPDATE", "DELETE", "CREATE", "ALTER", "DROP", "IF", "ELSE", "BEGIN", "END", "SET", "DECLARE",
            "EXEC", "EXECUTE", "USE", "RETURN", "PRINT", "RAISERROR", "WHILE", "BREAK", "CONTINUE", "TRUNCATE", "GRANT", "DENY",
            "REVOKE", "COMMIT", "ROLLBACK", "SAVE" };

        public static List<Stmt> Parse(string src)
        {
            var t = Lex(src); int i = 0; var l = new List<Stmt>();
            while (i < t.Count) { if (t[i].Is(";")) { i++; continue; } l.Add(ParseStmt(t, ref i, src)); }
            return l;
        }

        static Stmt ParseStmt(List<Tok> t, ref int i, string src)
        {
            var k = t[i];
            if (k.Is("BEGIN") && !(i + 1 < t.Count && t[i + 1].IsAny("TRAN", "TRANSACTION", "DISTRIBUTED")))
            {
                i++; var b = new Stmt { Kind = "BLOCK", Body = new List<Stmt>() };
                while (true)
                {
                    if (i >= t.Count) throw new TsqlError(102, "Incorrect syntax near 'BEGIN': END expected.");
                    if (t[i].Is(";")) { i++; continue; }
                    if (t[i].Is("END")) { i++; break; }
                    b.Body.Add(ParseStmt(t, ref i, src));
                }
                return b;
            }
            if (k.Is("IF") || k.Is("WHILE"))
            {
                i++; int from = i;
                while (i < t.Count && !(Depth0Start(t, i, from - 1) && i > from)) i = Skip(t, i);
                var s = new Stmt { Kind = k.T.ToUpperInvariant(), T = t.GetRange(from, i - from) };
                if (i >= t.Count) throw new TsqlError(102, "Incorrect syntax near '" + t[t.Count - 1] + "'.");
                s.A = ParseStmt(t, ref i, src);
                while (i < t.Count && t[i].Is(";")) i++;
                if (s.Kind == "IF" && i < t.Count && t[i].Is("ELSE")) { i++; s.B = ParseStmt(t, ref i, src); }
                return s;
            }
            int start = i;
            if ((k.Is("CREATE") || k.Is("ALTER")) && i + 1 < t.Count && t[i + 1].IsAny("PROC", "PROCEDURE", "VIEW", "TRIGGER", "FUNCTION"))
            {
                // A CREATE or ALTER of a procedure, view, trigger or function takes the rest of
                // the batch wherever it appears; SQL Server instead requires it to be the first
                // statement of the batch.
                i = t.Count;
                return new Stmt { Kind = "S", T = t.GetRange(start, i - start), Src = src };
            }
            i++; int caseDepth = 0;
            while (i < t.Count)
            {
                var x = t[i];
                if (x.Is(";")) break;
                if (x.Is("CASE")) caseDepth++;
                if (x.Is("END")) { if (caseDepth == 0) break; caseDepth--; }
                else if (caseDepth == 0 && (x.Is("ELSE") || Depth0Start(t, i, start))) break;
                i = Skip(t, i);
            }
            return new Stmt { Kind = "S", T = t.GetRange(start, i - start), Src = src };
        }

        /// <summary>Next index after token i, jumping over a parenthesised group.</summary>
        static int Skip(List<Tok> t, int i) => t[i].Is("(") ? Match(t, i) + 1 : i + 1;

        public static int Match(List<Tok> t, int open)
        {
            int d = 0;
            for (int i = open; i < t.Count; i++)
            {
                if (t[i].Is("(")) d++;
                else if (t[i].Is(")") && --d == 0) return i;
            }
            throw new TsqlError(102, "Incorrect syntax near '('.");
        }

        /// <summary>Does token i start a new statement, given the statement that began at start?</summary>
        static bool Depth0Start(List<Tok> t, int i, int start)
        {
            var x = t[i];
            if (x.K != TK.Word || !Starts.Contains(x.T)) return false;
            var prev = i > 0 ? t[i - 1] : null; var first = start >= 0 ? t[start] : null;
            bool ddl = prev != null && first != null && first.IsAny("CREATE", "ALTER");
            bool Seen(string w) { for (int j = start + 1; j < i; j++) if (t[j].Is(w)) return true; return false; }
            if (first != null && first.IsAny("GRANT", "REVOKE", "DENY") && !Seen("TO") && !Seen("FROM")) return false;
            switch (x.T.ToUpperInvariant())
            {
                case "SELECT":
                    if (prev != null && prev.IsAny("(", "UNION", "ALL", "EXCEPT", "INTERSECT")) return false;
                    if (first != null && first.Is("INSERT") && !Seen("SELECT") && !Seen("VALUES")) return false;
                    return true;
                case "SET":
                    if (ddl && prev.IsAny("UPDATE", "DELETE")) return false;
                    return !(first != null && first.Is("UPDATE") && !Seen("SET"));
                case "INSERT": case "UPDATE": case "DELETE":
                    return !(ddl && prev.IsAny("ON", ",", "FOR", "AFTER", "OF"));
                case "DROP": return !(first != null && first.Is("ALTER"));
                case "IF": return !(prev != null && prev.IsAny("TABLE", "VIEW", "PROCEDURE", "PROC", "DATABASE"));
            }
            return true;
        }

        // ---- parameter declarations: "@a int, @b nvarchar(50) = NULL OUTPUT" ----

        public static SqlType ParseType(List<Tok> t, ref int i)
        {
            if (i >= t.Count || !t[i].IsName) throw new TsqlError(102, "Incorrect syntax: a type name is expected" + (i < t.Count ? " near '" + t[i] + "'." : "."));
            string name = t[i++].T;
            if (name.Equals("double", StringComparison.OrdinalIgnoreCase) && i < t.Count && t[i].Is("precision")) { i++; name = "float"; }
            if (i < t.Count && t[i].Is("VARYING")) { i++; name = name.ToLowerInvariant().StartsWith("n") ? "nvarchar" : "varchar"; }
            int a = 0, b = 0;
            if (i < t.Count && t[i].Is("("))
            {
                int j = Match(t, i);
                if (i + 1 < j) a = t[i + 1].Is("max") ? -1 : int.Parse(t[i + 1].T, Inv);
                if (i + 3 < j && t[i + 2].Is(",")) b = int.Parse(t[i + 3].T, Inv);
                i = j + 1;
            }
            return SqlType.Get(name, a, b);
        }

        public static List<PDecl> ParseDecls(List<Tok> t, int i, int end)
        {
            var l = new List<PDecl>();
            if (i < end && t[i].Is("(") && Match(t, i) == end - 1) { i++; end--; }
            while (i < end)
            {
                if (t[i].Is(",")) { i++; continue; }
                if (t[i].K != TK.Var) throw new TsqlError(102, "Incorrect syntax near '" + t[i] + "'.");
                var p = new PDecl { Name = t[i++].T };
                if (i < end && t[i].Is("AS")) i++;
                p.Type = ParseType(t, ref i);
                while (i < end && !t[i].Is(","))
                {
                    if (t[i].Is("="))
                    {
                        int j = ++i; while (i < end && !t[i].IsAny(",", "OUTPUT", "OUT", "READONLY")) i = Skip(t, i);
                        p.Default = t.GetRange(j, i - j);
                    }
                    else { if (t[i].IsAny("OUTPUT", "OUT")) p.Out = true; i++; }
                }
                l.Add(p);
            }
            return l;
        }

        public static string Unquote(string name)
        {
            var parts = name.Split('.'); string s = parts[parts.Length - 1].Trim();
            if (s.StartsWith("[") && s.EndsWith("]") || s.StartsWith("\"") && s.EndsWith("\"")) s = s.Substring(1, s.Length - 2);
            return s;
        }
    }

    /// <summary>Rewrites a run of T-SQL tokens into SQLite SQL; collects the @variables it references.</summary>
    sealed class Translator
    {
        public readonly HashSet<string> Vars = new HashSet<string>();
        readonly Func<string, string> dbRef; // database name -> schema name to use in SQLite ("" for the current one)
        readonly Func<string, SqlType> varType;
        public const string Now = "strftime('%Y-%m-%d %H:%M:%f','now','localtime')";
        static readonly HashSet<string> StopConcat = new HashSet<string>(StringComparer.OrdinalIgnoreCase) {
            ",", "=", "<", ">", "<=", ">=", "<>", "!=", "AND", "OR", "NOT", "WHEN", "THEN", "ELSE", "END", "AS", "FROM", "WHERE",
            "SELECT", "SET", "VALUES", "ON", "LIKE", "IN", "IS", "BETWEEN", "BY", "HAVING", "CASE", "UNION", "JOIN", "RETURN", "PRINT", "INTO" };

        public Translator(Func<string, string> dbRef, Func<string, SqlType> varType) { this.dbRef = dbRef; this.varType = varType; }

        static readonly System.Text.RegularExpressions.Regex DateLit = new System.Text.RegularExpressions.Regex(
            @"^(\d{4}-\d{1,2}-\d{1,2}|\d{1,2}/\d{1,2}/\d{4})([ T]\d{1,2}:\d{2}(:\d{2}(\.\d{1,7})?)?( ?[AP]M)?)?$");

        /// <summary>A string literal; one that reads as a date is written the way dates are stored ("yyyy-MM-dd HH:mm:ss.fff").</summary>
        static string StrLit(string s)
        {
            // Every string literal that looks like a date is rewritten, even outside date
            // contexts, so SELECT '2020-1-2' returns '2020-01-02 00:00:00.000' here, while SQL
            // Server returns the string unchanged.
            if (DateLit.IsMatch(s)) try { return Lit((string)SqlType.ToSqlite(SqlType.ParseDate(s))); } catch (TsqlError) { }
            return Lit(s);
        }

        public static string Q(string name) => "\"" + name.Replace("\"", "\"\"") + "\"";
        public static string Lit(string s) => "'" + s.Replace("'", "''") + "'";

        public string Sql(List<Tok> t) => Sql(t, 0, t.Count);

        public string Sql(List<Tok> t, int a, int b)
        {
            var o = new List<string>(); string limit = null;
            var concat = ConcatPlus(t, a, b, varType);
            int i = a;
            if (i < b && t[i].Is("SELECT"))
            {
                o.Add("SELECT"); i++;
                if (i < b && t[i].IsAny("DISTINCT", "ALL")) o.Add(t[i++].T);
                if (i < b && t[i].Is("TOP"))
                {
                    i++; int j = t[i].Is("(") ? TSql.Match(t, i) + 1 : i + 1;
                    limit = Sql(t, i, j); i = j;
                    // TOP n PERCENT drops the limit entirely, so all rows come back instead of
                    // that share of them.
                    if (i < b && t[i].Is("PERCENT")) { i++; limit = null; }
                    // WITH TIES is skipped, so rows tied with the last one are not added as SQL
                    // Server would add them.
                    if (i < b && t[i].Is("WITH")) i += 2;
                }
            }
            while (i < b)
            {
                var x = t[i];
                if (x.Is("("))
                {
                    int j = TSql.Match(t, i); o.Add("(" + Sql(t, i + 1, j) + ")"); i = j + 1; continue;
                }
                if (x.IsName && i + 1 < b && t[i + 1].Is(".") || x.Is(".") && i + 1 < b && t[i + 1].Is("."))
                {
                    var parts = new List<string>();
                    if (x.Is(".")) parts.Add(""); else { parts.Add(x.T); i++; }
                    while (i < b && t[i].Is(".") && i + 1 <= b)
                    {
                        i++;
                        if (i < b && (t[i].IsName || t[i].Is("*"))) parts.Add(t[i++].T); else parts.Add("");
                    }
                    o.Add(Names(parts)); continue;
                }
                if (x.K == TK.Word && i + 1 < b && t[i + 1].Is("("))
                {
                    int j = TSql.Match(t, i + 1); string f = Func(x.T.ToUpperInvariant(), t, i + 2, j);
                    if (f != null) { o.Add(f); i = j + 1; continue; }
                }
                if (x.Is("WITH") && i + 2 < b && t[i + 1].Is("(") && t[i + 2].IsAny("NOLOCK", "ROWLOCK", "UPDLOCK", "HOLDLOCK", "READPAST", "TABLOCK", "TABLOCKX", "XLOCK", "PAGLOCK", "READUNCOMMITTED", "READCOMMITTED"))
                { i = TSql.Match(t, i + 1) + 1; continue; }
                // Every collation name becomes NOCASE, so a case-sensitive collation compares
                // case-insensitively here.
                if (x.Is("COLLATE")) { o.Add("COLLATE NOCASE"); i += 2; continue; }
                switch (x.K)
                {
                    case TK.Name: o.Add(Q(x.T)); break;
                    case TK.Str: o.Add(StrLit(x.T)); break;
                    case TK.Var: o.Add(Var(x.T)); break;
                    case TK.SysVar: o.Add(SysVar(x.T)); break;
                    case TK.Op: o.Add(x.T == "+" && concat.Contains(i) ? "||" : x.T == "!<" ? ">=" : x.T == "!>" ? "<=" : x.T); break;
                    default:
                        if (x.IsAny("CURRENT_TIMESTAMP", "GETDATE")) o.Add(Now);
                        else if (x.Is("TOP")) i++; // TOP inside a statement (not at the head of this range): the count is skipped
                        else o.Add(x.T);
                        break;
                }
                i++;
            }
            var s = string.Join(" ", o);
            return limit != null ? s + " LIMIT " + limit : s;
        }

        public string Var(string name) { var v = name.Substring(1).ToLowerInvariant(); Vars.Add(v); return "@" + v; }

        string SysVar(string name)
        {
            switch (name.ToUpperInvariant())
            {
                case "@@IDENTITY": return "last_insert_rowid()";
                case "@@ROWCOUNT": Vars.Add("__rowcount"); return "@__rowcount";
                case "@@TRANCOUNT": Vars.Add("__trancount"); return "@__trancount";
                // @@ERROR always reads 0 here, whereas SQL Server gives the error number of the
                // previous statement.
                case "@@ERROR": return "0";
                // Every session gets the same fixed @@SPID, unlike SQL Server's per-session id.
                case "@@SPID": return "51";
                case "@@VERSION": return Lit("Microsoft SQL Server stand-in (SQLite)");
                case "@@SERVERNAME": return Lit("SqlServer");
            }
            throw new TsqlError(137, "Must declare the scalar variable \"" + name + "\".");
        }

        /// <summary>db.schema.object, schema.object and alias.column chains.</summary>
        string Names(List<string> p)
        {
            if (p.Count >= 3 && (p[1] == "" || p[1].Equals("dbo", StringComparison.OrdinalIgnoreCase)))
            {
                string schema = p[0] == "" ? "" : dbRef(p[0]);
                return (schema == "" ? "" : Q(schema) + ".") + string.Join(".", p.Skip(2).Select(QP));
            }
            if (p.Count >= 2 && p[0].Equals("dbo", StringComparison.OrdinalIgnoreCase)) return string.Join(".", p.Skip(1).Select(QP));
            // Any two-part sys name, such as sys.tables or sys.columns, reads sysobjects here.
            if (p.Count == 2 && p[0].Equals("sys", StringComparison.OrdinalIgnoreCase)) return "sysobjects";
            return string.Join(".", p.Select(QP));
        }

        static string QP(string part) => part == "*" ? part : Q(part);

        static List<List<Tok>> Args(List<Tok> t, int a, int b)
        {
            var l = new List<List<Tok>>(); int s = a;
            for (int i = a; i < b; i = t[i].Is("(") ? TSql.Match(t, i) + 1 : i + 1)
                if (t[i].Is(",")) { l.Add(t.GetRange(s, i - s)); s = i + 1; }
            if (b > a) l.Add(t.GetRange(s, b - s));
            return l;
        }

        /// <summary>CAST to a character type of length n keeps n characters, as T-SQL does.</summary>
        static string Cast(string e, SqlType ty) =>
            ty.F == 's' && ty.Len > 0 ? "(SUBSTR(CAST(" + e + " AS TEXT), 1, " + ty.Len + ") COLLATE NOCASE)" : "CAST(" + e + " AS " + CastType(ty) + ")";

        public static string CastType(SqlType ty) =>
            ty.F == 'i' || ty.F == 'b' ? "INTEGER" : ty.F == 'f' || ty.F == 'm' || ty.F == 'd' ? "REAL" : ty.F == 'x' ? "BLOB" : "TEXT";

        /// <summary>T-SQL functions that SQLite spells otherwise; null leaves the call as written.</summary>
        string Func(string f, List<Tok> t, int a, int b)
        {
            List<List<Tok>> A() => Args(t, a, b);
            string S(List<Tok> x) => Sql(x, 0, x.Count);
            switch (f)
            {
                case "GETDATE": case "SYSDATETIME": return Now;
                case "GETUTCDATE": return "strftime('%Y-%m-%d %H:%M:%f','now')";
                // The result keeps the replacement's full value; SQL Server's ISNULL converts the
                // replacement to the type and length of the first argument.
                case "ISNULL": return "(IFNULL(" + string.Join(", ", A().Select(S)) + ") COLLATE NOCASE)";
                case "COALESCE": case "LTRIM": case "RTRIM": case "UPPER": case "LOWER": case "REPLACE":
                    return "(" + f + "(" + string.Join(", ", A().Select(S)) + ") COLLATE NOCASE)";
                case "LEN": return "LENGTH(RTRIM(" + Sql(t, a, b) + "))";
                case "SUBSTRING": return "(SUBSTR(" + string.Join(", ", A().Select(S)) + ") COLLATE NOCASE)";
                // IDENT_CURRENT ignores its table argument and, like SCOPE_IDENTITY, returns the
                // connection's last inserted rowid from any table.
                case "SCOPE_IDENTITY": case "IDENT_CURRENT": return "last_insert_rowid()";
                // Gives 32 lowercase hex digits without hyphens, not SQL Server's hyphenated
                // uppercase uniqueidentifier text.
                case "NEWID": return "lower(hex(randomblob(16)))";
                case "COUNT_BIG": return "COUNT(" + Sql(t, a, b) + ")";
                // Any database id argument is ignored.
                case "DB_NAME": return Lit(dbRef(null));
                // These always return 'dbo', whatever login connected.
                case "USER_NAME": case "SUSER_SNAME": case "SUSER_NAME": case "USER": return "'dbo'";
                case "LEFT": { var x = A(); return "(SUBSTR(" + S(x[0]) + ", 1, " + S(x[1]) + ") COLLATE NOCASE)"; }
                case "RIGHT": { var x = A(); return "(SUBSTR(" + S(x[0]) + ", -(" + S(x[1]) + ")) COLLATE NOCASE)"; }
                // A third start-position argument is ignored, and SQLite's INSTR compares
                // case-sensitively, unlike SQL Server under its default case-insensitive
                // collation.
                case "CHARINDEX": { var x = A(); return "INSTR(" + S(x[1]) + ", " + S(x[0]) + ")"; }
                case "CONVERT":
                    {
                        var x = A(); int k = 0; var ty = TSql.ParseType(x[0], ref k);
                        return Cast(x.Count > 2 ? "TSQL_STYLE(" + S(x[1]) + ", " + S(x[2]) + ")" : S(x[1]), ty);
                    }
                case "CAST":
                    {
                        int j = a; while (j < b && !t[j].Is("AS")) j = t[j].Is("(") ? TSql.Match(t, j) + 1 : j + 1;
                        int k = j + 1; var ty = TSql.ParseType(t, ref k);
                        return Cast(Sql(t, a, j), ty);
                    }
                case "DATEADD": case "DATEDIFF": case "DATEPART": case "DATENAME":
                    {
                        var x = A();
                        return f + "(" + Lit(x[0][0].T.ToLowerInvariant()) + string.Concat(x.Skip(1).Select(y => ", " + S(y))) + ")";
                    }
                case "OBJECT_ID":
                    {
                        var x = A();
                        // A second object-type argument is ignored, and any database or schema
                        // prefix in a literal name is dropped before the lookup.
                        string name = x[0].Count == 1 && x[0][0].K == TK.Str ? Lit(TSql.Unquote(x[0][0].T)) : S(x[0]);
                        return "(SELECT id FROM sysobjects WHERE name = " + name + ")";
                    }
                case "OBJECTPROPERTY":
                    {
                        var x = A(); string p = x[1][0].T.ToUpperInvariant();
                        int k = p == "ISUSERTABLE" || p == "ISTABLE" ? 1 : p == "ISVIEW" ? 2 : p == "ISPROCEDURE" ? 3 : 0;
                        return "((" + S(x[0]) + ") / 1000000 = " + k + ")";
                    }
            }
            return null;
        }

        /// <summary>Indexes of '+' tokens (at this nesting level) that join strings: their chain holds a string literal.</summary>
        static HashSet<int> ConcatPlus(List<Tok> t, int a, int b, Func<string, SqlType> varType)
        {
            // A '+' becomes string concatenation when its chain holds any string, so '1' + 1 gives
            // '11' here, while SQL Server converts the string to a number and gives 2.
            var r = new HashSet<int>(); var plus = new List<int>(); bool str = false;
            for (int i = a; i <= b; i = i < b && t[i].Is("(") ? TSql.Match(t, i) + 1 : i + 1)
            {
                if (i == b || StopConcat.Contains(t[i].T) && t[i].K != TK.Str && t[i].K != TK.Name)
                {
                    if (str) r.UnionWith(plus);
                    plus.Clear(); str = false; continue;
                }
                if (t[i].Is("+")) plus.Add(i);
                else if (t[i].K == TK.Str || t[i].K == TK.Var && varType?.Invoke(t[i].T.Substring(1).ToLowerInvariant())?.F == 's') str = true;
                else if (t[i].IsAny("CAST", "CONVERT") && i + 1 < b && t[i + 1].Is("("))
                {
                    int j = TSql.Match(t, i + 1);
                    if (t.GetRange(i + 2, j - i - 2).Any(y => y.IsAny("varchar", "nvarchar", "char", "nchar"))) str = true;
                }
            }
            return r;
        }
    }
}
