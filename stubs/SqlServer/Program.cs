// Stands in for Microsoft SQL Server: the program. "SqlServer.exe [dataFolder] [port]" serves TDS on 127.0.0.1
// (port 1433 by default, 0 picks a free one; the first line printed names it); "SqlServer.exe isql -S server -d db
// -U user -P password -i file" is the isql client (the isql script beside this file runs it).
using System;
using System.Data.SqlClient;
using System.Globalization;
using System.IO;
using System.Net;
using System.Net.Sockets;
using System.Text.RegularExpressions;
using System.Threading;
using Mono.Data.Sqlite;

namespace SqlServerStandIn
{
    /// <summary>
    /// Serves T-SQL over TDS by handing each query to SQLite, with T-SQL date functions that SQLite
    /// lacks registered first, or, when the first argument is "isql", acts as a client that sends a
    /// script's GO-separated batches and prints rows and errors.
    /// </summary>
    static class Program
    {
        static int Main(string[] args)
        {
            if (args.Length > 0 && args[0] == "isql") return Isql(args);
            string dir = Path.GetFullPath(args.Length > 0 ? args[0] : "SqlData");
            int port = args.Length > 1 ? int.Parse(args[1], CultureInfo.InvariantCulture) : 1433;
            foreach (var t in new[] { typeof(FDateAdd), typeof(FDateDiff), typeof(FDatePart), typeof(FDateName), typeof(FYear), typeof(FMonth), typeof(FDay), typeof(FStyle) })
                SqliteFunction.RegisterFunction(t);
            var srv = new Server(dir);
            var l = new TcpListener(IPAddress.Loopback, port);
            l.Start();
            Console.WriteLine("SqlServer listening on 127.0.0.1:" + ((IPEndPoint)l.LocalEndpoint).Port + ", data in " + dir);
            while (true)
            {
                var c = l.AcceptTcpClient(); c.NoDelay = true;
                new Thread(() => new Session(srv, c.Client).Run()) { IsBackground = true }.Start();
            }
        }

        /// <summary>isql: sends the file's batches (split on GO lines), prints rows and errors; exit code 1 after an error.</summary>
        static int Isql(string[] args)
        {
            string server = "127.0.0.1", db = "master", user = "sa", pwd = "", file = null;
            for (int i = 1; i < args.Length; i++)
            {
                string a = args[i]; if (a.Length < 2 || a[0] != '-') continue;
                string v = a.Length > 2 ? a.Substring(2) : i + 1 < args.Length ? args[++i] : "";
                switch (a[1])
                {
                    case 'S': server = v; break; case 'd': db = v; break; case 'U': user = v; break;
                    case 'P': pwd = v; break; case 'i': file = v; break;
                    default: if (a.Length == 2) i--; break;
                }
            }
            string text = file == null ? Console.In.ReadToEnd() : File.ReadAllText(file);
            bool failed = false;
            try
            {
                using (var conn = new SqlConnection(new SqlConnectionStringBuilder { DataSource = server, InitialCatalog = db, UserID = user, Password = pwd, Pooling = false }.ConnectionString))
                {
                    conn.InfoMessage += (s, e) => { foreach (SqlError x in e.Errors) Console.WriteLine(x.Message); };
                    conn.Open();
                    // A repeat count after GO is accepted but the batch still runs once, unlike
                    // sqlcmd, which runs the batch that many times.
                    foreach (var batch in Regex.Split(text, @"^[ \t]*GO[ \t]*(?:\d+)?[ \t]*\r?$", RegexOptions.Multiline | RegexOptions.IgnoreCase))
                    {
                        if (batch.Trim() == "") continue;
                        try
                        {
                            using (var cmd = new SqlCommand(batch, conn) { CommandTimeout = 0 })
                            using (var r = cmd.ExecuteReader())
                                do
                                {
                                    if (r.FieldCount == 0) continue;
                                    var names = new string[r.FieldCount];
                                    for (int i = 0; i < names.Length; i++) names[i] = r.GetName(i);
                                    Console.WriteLine(string.Join("\t", names));
                                    var vals = new object[r.FieldCount];
                                    while (r.Read()) { r.GetValues(vals); Console.WriteLine(string.Join("\t", vals)); }
                                } while (r.NextResult());
                        }
                        catch (SqlException e) { failed = true; Print(e); }
                    }
                }
            }
            catch (SqlException e) { Print(e); return 1; }
            return failed ? 1 : 0;
        }

        static void Print(SqlException e)
        {
            foreach (SqlError x in e.Errors)
                Console.Error.WriteLine("Msg " + x.Number + ", Level " + x.Class + ", State " + x.State + ", Server " + x.Server + ", Line " + x.LineNumber + "\n" + x.Message);
        }
    }

    // T-SQL date functions that SQLite lacks; dates are text "yyyy-MM-dd HH:mm:ss.fff".
    abstract class DateFn : SqliteFunction
    {
        /// <summary>
        /// A value that does not parse as a date gives NULL here, so the date functions return NULL
        /// where SQL Server raises a conversion error.
        /// </summary>
        protected static DateTime? D(object v) { try { return v is DBNull || v == null ? (DateTime?)null : SqlType.ParseDate(v); } catch (TsqlError) { return null; } }
        protected static string S(DateTime d) => d.ToString("yyyy-MM-dd HH:mm:ss.fff", CultureInfo.InvariantCulture);
        protected static string P(object p)
        {
            switch (Convert.ToString(p, CultureInfo.InvariantCulture).ToLowerInvariant())
            {
                case "yy": case "yyyy": case "year": return "year"; case "qq": case "q": case "quarter": return "quarter";
                case "mm": case "m": case "month": return "month"; case "dy": case "y": case "dayofyear": return "dayofyear";
                case "dd": case "d": case "day": return "day"; case "wk": case "ww": case "week": return "week";
                case "dw": case "weekday": return "weekday"; case "hh": case "hour": return "hour";
                case "mi": case "n": case "minute": return "minute"; case "ss": case "s": case "second": return "second";
            }
            // Any unrecognised datepart, including microsecond and nanosecond, falls through to
            // millisecond here; SQL Server rejects unknown dateparts with an error.
            return "millisecond";
        }
        protected static long Part(string p, DateTime d)
        {
            switch (p)
            {
                case "year": return d.Year; case "quarter": return (d.Month + 2) / 3; case "month": return d.Month;
                case "dayofyear": return d.DayOfYear; case "day": return d.Day; case "week": return (d.DayOfYear + (int)new DateTime(d.Year, 1, 1).DayOfWeek - 1) / 7 + 1;
                case "weekday": return (int)d.DayOfWeek + 1; case "hour": return d.Hour; case "minute": return d.Minute; case "second": return d.Second;
            }
            return d.Millisecond;
        }
    }

    [SqliteFunction(Name = "DATEADD", Arguments = 3, FuncType = FunctionType.Scalar)]
    class FDateAdd : DateFn
    {
        public override object Invoke(object[] a)
        {
            var d = D(a[2]); if (d == null || a[1] is DBNull) return DBNull.Value;
            // The number keeps its fraction for day, week, hour, minute, second and millisecond,
            // so DATEADD(day, 1.5, d) adds 36 hours; SQL Server truncates the number to an integer
            // first.
            double n = Convert.ToDouble(a[1], CultureInfo.InvariantCulture); var v = d.Value;
            switch (P(a[0]))
            {
                case "year": return S(v.AddYears((int)n)); case "quarter": return S(v.AddMonths(3 * (int)n)); case "month": return S(v.AddMonths((int)n));
                case "week": return S(v.AddDays(7 * n)); case "hour": return S(v.AddHours(n)); case "minute": return S(v.AddMinutes(n));
                case "second": return S(v.AddSeconds(n)); case "millisecond": return S(v.AddMilliseconds(n));
            }
            return S(v.AddDays(n));
        }
    }

    [SqliteFunction(Name = "DATEDIFF", Arguments = 3, FuncType = FunctionType.Scalar)]
    class FDateDiff : DateFn
    {
        public override object Invoke(object[] a)
        {
            var x = D(a[1]); var y = D(a[2]); if (x == null || y == null) return DBNull.Value;
            DateTime s = x.Value, e = y.Value;
            switch (P(a[0]))
            {
                case "year": return (long)(e.Year - s.Year); case "quarter": return (long)((e.Year - s.Year) * 4 + (e.Month + 2) / 3 - (s.Month + 2) / 3);
                case "month": return (long)((e.Year - s.Year) * 12 + e.Month - s.Month); case "week": return (long)Math.Floor((e.Date.AddDays(-(int)e.DayOfWeek) - s.Date.AddDays(-(int)s.DayOfWeek)).TotalDays / 7);
                case "hour": return (long)(new DateTime(e.Year, e.Month, e.Day, e.Hour, 0, 0) - new DateTime(s.Year, s.Month, s.Day, s.Hour, 0, 0)).TotalHours;
                // Minutes and seconds are floored from the elapsed time, so 10:00:59 to 10:01:00
                // gives 0 minutes here, while SQL Server counts the minute boundary crossed and
                // returns 1.
                case "minute": return (long)Math.Floor((e - s).TotalMinutes); case "second": return (long)Math.Floor((e - s).TotalSeconds);
                case "millisecond": return (long)(e - s).TotalMilliseconds;
            }
            return (long)(e.Date - s.Date).TotalDays;
        }
    }

    [SqliteFunction(Name = "DATEPART", Arguments = 2, FuncType = FunctionType.Scalar)]
    class FDatePart : DateFn { public override object Invoke(object[] a) { var d = D(a[1]); return d == null ? (object)DBNull.Value : Part(P(a[0]), d.Value); } }

    [SqliteFunction(Name = "DATENAME", Arguments = 2, FuncType = FunctionType.Scalar)]
    class FDateName : DateFn
    {
        public override object Invoke(object[] a)
        {
            var d = D(a[1]); if (d == null) return DBNull.Value; string p = P(a[0]);
            return p == "month" ? d.Value.ToString("MMMM", CultureInfo.InvariantCulture) : p == "weekday" ? d.Value.DayOfWeek.ToString()
                : Part(p, d.Value).ToString(CultureInfo.InvariantCulture);
        }
    }

    [SqliteFunction(Name = "YEAR", Arguments = 1, FuncType = FunctionType.Scalar)]
    class FYear : DateFn { public override object Invoke(object[] a) { var d = D(a[0]); return d == null ? (object)DBNull.Value : (long)d.Value.Year; } }

    [SqliteFunction(Name = "MONTH", Arguments = 1, FuncType = FunctionType.Scalar)]
    class FMonth : DateFn { public override object Invoke(object[] a) { var d = D(a[0]); return d == null ? (object)DBNull.Value : (long)d.Value.Month; } }

    [SqliteFunction(Name = "DAY", Arguments = 1, FuncType = FunctionType.Scalar)]
    class FDay : DateFn { public override object Invoke(object[] a) { var d = D(a[0]); return d == null ? (object)DBNull.Value : (long)d.Value.Day; } }

    /// <summary>CONVERT(char type, date, style): the date styles 101, 103, 108, 110, 111, 112, 120, 121.</summary>
    [SqliteFunction(Name = "TSQL_STYLE", Arguments = 2, FuncType = FunctionType.Scalar)]
    class FStyle : DateFn
    {
        public override object Invoke(object[] a)
        {
            var d = a[0] is string ? D(a[0]) : null; if (d == null) return a[0];
            string f;
            // Only the last two digits of the style are used, so style 1 prints a four-digit year
            // like 101, unlike SQL Server's two-digit year; any style not listed prints
            // "yyyy-MM-dd HH:mm:ss.fff" instead of its own format or an error.
            switch (Convert.ToInt32(a[1], CultureInfo.InvariantCulture) % 100)
            {
                case 1: f = "MM/dd/yyyy"; break; case 3: f = "dd/MM/yyyy"; break; case 8: f = "HH:mm:ss"; break;
                case 10: f = "MM-dd-yyyy"; break; case 11: f = "yyyy/MM/dd"; break; case 12: f = "yyyyMMdd"; break;
                case 20: f = "yyyy-MM-dd HH:mm:ss"; break; default: f = "yyyy-MM-dd HH:mm:ss.fff"; break;
            }
            return d.Value.ToString(f, CultureInfo.InvariantCulture);
        }
    }
}
