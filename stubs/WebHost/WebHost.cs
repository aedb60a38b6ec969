// Stand-in for xsp4, Mono's test web server: Debian's xsp4 4.2 does not start under Mono 6.8 (TypeLoadException on
// Mono.Security.Protocol.Tls types that Mono.Security no longer has). Same options (--root DIR --port N
// --address IP): it serves the ASP.NET site in DIR through Mono's System.Web (ApplicationHost, HttpRuntime) over an
// HttpListener. Each request's body is handed to ASP.NET whole and its reply is sent back whole.
using System;
using System.Collections.Generic;
using System.IO;
using System.Net;
using System.Threading;
using System.Web;
using System.Web.Hosting;

public static class Program
{
    static string root = ".";
    static Host host;

    public static int Main(string[] args)
    {
        string address = "127.0.0.1";
        int port = 8080;
        // Options are read as name and value pairs, and any other name is skipped without a
        // message. xsp4 itself also takes options such as --applications and --nonstop. A trailing
        // name with no value is dropped too.
        for (int i = 0; i + 1 < args.Length; i += 2)
        {
            switch (args[i])
            {
                case "--root": root = args[i + 1]; break;
                case "--port": port = int.Parse(args[i + 1]); break;
                case "--address": address = args[i + 1]; break;
            }
        }
        root = Path.GetFullPath(root);
        // ASP.NET loads the host class in the site's own domain, which looks in bin/ for it.
        string self = typeof(Host).Assembly.Location, copy = Path.Combine(root, "bin", Path.GetFileName(self));
        Directory.CreateDirectory(Path.GetDirectoryName(copy));
        if (!File.Exists(copy) || File.GetLastWriteTimeUtc(copy) < File.GetLastWriteTimeUtc(self)) File.Copy(self, copy, true);
        host = (Host)ApplicationHost.CreateApplicationHost(typeof(Host), "/", root);
        HttpListener listener = new HttpListener();
        listener.Prefixes.Add("http://" + address + ":" + port + "/");
        listener.Start();
        Console.WriteLine("Listening on address: " + address + " port " + port + ", root " + root);
        // The server runs until the process is killed. xsp4 stops when Return is pressed unless
        // --nonstop is given, but this loop never reads the console.
        while (true)
        {
            HttpListenerContext ctx = listener.GetContext();
            ThreadPool.QueueUserWorkItem(delegate { Serve(ctx); });
        }
    }

    static void Serve(HttpListenerContext ctx)
    {
        try
        {
            HttpListenerRequest rq = ctx.Request;
            MemoryStream body = new MemoryStream();
            rq.InputStream.CopyTo(body);
            List<string> headers = new List<string>();
            foreach (string k in rq.Headers.AllKeys) { headers.Add(k); headers.Add(rq.Headers[k]); }
            Reply r;
            Host h = host;
            try
            {
                r = h.Process(rq.HttpMethod, rq.Url.AbsolutePath, rq.Url.Query.TrimStart('?'), headers.ToArray(), body.ToArray(), rq.RemoteEndPoint.Address.ToString(), rq.RemoteEndPoint.Port, rq.LocalEndPoint.Port);
            }
            catch (AppDomainUnloadedException)
            {
                // ASP.NET unloads the site's domain when web.config or bin/ changes: start it again.
                lock (typeof(Program))
                    if (host == h) host = (Host)ApplicationHost.CreateApplicationHost(typeof(Host), "/", root);
                r = host.Process(rq.HttpMethod, rq.Url.AbsolutePath, rq.Url.Query.TrimStart('?'), headers.ToArray(), body.ToArray(), rq.RemoteEndPoint.Address.ToString(), rq.RemoteEndPoint.Port, rq.LocalEndPoint.Port);
            }
            ctx.Response.StatusCode = r.Status;
            for (int i = 0; i + 1 < r.Headers.Length; i += 2)
            {
                string n = r.Headers[i];
                if (n.Equals("Content-Length", StringComparison.OrdinalIgnoreCase) || n.Equals("Transfer-Encoding", StringComparison.OrdinalIgnoreCase)) continue;
                if (n.Equals("Content-Type", StringComparison.OrdinalIgnoreCase)) ctx.Response.ContentType = r.Headers[i + 1];
                else ctx.Response.AddHeader(n, r.Headers[i + 1]);
            }
            ctx.Response.ContentLength64 = r.Body.Length;
            ctx.Response.OutputStream.Write(r.Body, 0, r.Body.Length);
        }
        catch (Exception e) { Console.Error.WriteLine(e); try { ctx.Response.StatusCode = 500; } catch { } }
        finally { try { ctx.Response.Close(); } catch { } }
    }
}

[Serializable]
public class Reply { public int Status; public string[] Headers; public byte[] Body; }

public class Host : MarshalByRefObject
{
    public override object InitializeLifetimeService() { return null; }

    public Reply Process(string verb, string path, string query, string[] headers, byte[] body, string remoteAddress, int remotePort, int localPort)
    {
        Request wr = new Request(verb, path, query, headers, body, remoteAddress, remotePort, localPort);
        HttpRuntime.ProcessRequest(wr);
        wr.Done.WaitOne();
        return new Reply { Status = wr.Status, Headers = wr.ResponseHeaders.ToArray(), Body = wr.Output.ToArray() };
    }
}

class Request : SimpleWorkerRequest
{
    readonly string verb, path, query, remoteAddress; readonly string[] headers; readonly byte[] body; readonly int remotePort, localPort;
    internal readonly ManualResetEvent Done = new ManualResetEvent(false);
    internal readonly MemoryStream Output = new MemoryStream();
    internal readonly List<string> ResponseHeaders = new List<string>();
    internal int Status = 200;

    internal Request(string verb, string path, string query, string[] headers, byte[] body, string remoteAddress, int remotePort, int localPort)
        : base(path.TrimStart('/'), query, TextWriter.Null)
    {
        this.verb = verb; this.path = path; this.query = query; this.headers = headers; this.body = body;
        this.remoteAddress = remoteAddress; this.remotePort = remotePort; this.localPort = localPort;
    }

    string Header(string name)
    {
        for (int i = 0; i + 1 < headers.Length; i += 2) if (string.Equals(headers[i], name, StringComparison.OrdinalIgnoreCase)) return headers[i + 1];
        return null;
    }

    public override string GetHttpVerbName() { return verb; }
    public override string GetUriPath() { return path; }
    public override string GetRawUrl() { return query.Length == 0 ? path : path + "?" + query; }
    public override string GetRemoteAddress() { return remoteAddress; }
    public override int GetRemotePort() { return remotePort; }
    public override int GetLocalPort() { return localPort; }
    public override string GetKnownRequestHeader(int index) { return Header(GetKnownRequestHeaderName(index)); }
    public override string GetUnknownRequestHeader(string name) { return Header(name); }
    public override string[][] GetUnknownRequestHeaders()
    {
        List<string[]> list = new List<string[]>();
        for (int i = 0; i + 1 < headers.Length; i += 2) if (GetKnownRequestHeaderIndex(headers[i]) < 0) list.Add(new[] { headers[i], headers[i + 1] });
        return list.ToArray();
    }
    public override byte[] GetPreloadedEntityBody() { return body; }
    public override bool IsEntireEntityBodyIsPreloaded() { return true; }
    public override int ReadEntityBody(byte[] buffer, int size) { return 0; }
    public override void SendStatus(int statusCode, string statusDescription) { Status = statusCode; }
    public override void SendKnownResponseHeader(int index, string value) { ResponseHeaders.Add(GetKnownResponseHeaderName(index)); ResponseHeaders.Add(value); }
    public override void SendUnknownResponseHeader(string name, string value) { ResponseHeaders.Add(name); ResponseHeaders.Add(value); }
    public override void SendResponseFromMemory(byte[] data, int length) { Output.Write(data, 0, length); }
    public override void EndOfRequest() { Done.Set(); }
}
