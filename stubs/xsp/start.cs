// Stand-in for XSP (xsp4), the ASP.NET web server of Mono. Serves the current folder as an ASP.NET application on 127.0.0.1 with Mono's System.Web hosting, the way xsp4 would:
// Debian's xsp4 4.2 (mono-xsp4) stops at start under Mono 6.8, its server names TLS types Mono 6 no longer ships.
using System;
using System.IO;
using System.Linq;
using System.Net;
using System.Web;
using System.Web.Hosting;

public class Start : MarshalByRefObject {
    static void Main(string[] args) {
        var host = (Start)ApplicationHost.CreateApplicationHost(typeof(Start), "/", Environment.CurrentDirectory);
        host.Run("http://127.0.0.1:" + (args.Length > 0 ? args[0] : "8093") + "/");
    }

    public void Run(string prefix) {
        var listener = new HttpListener();
        listener.Prefixes.Add(prefix);
        listener.Start();
        Console.WriteLine("Listening on " + prefix);
        while (true) HttpRuntime.ProcessRequest(new Request(listener.GetContext()));
    }

    public override object InitializeLifetimeService() { return null; }
}

class Request : SimpleWorkerRequest {
    readonly HttpListenerContext c;
    public Request(HttpListenerContext c) : base(c.Request.Url.AbsolutePath.TrimStart('/'), c.Request.Url.Query.TrimStart('?'), TextWriter.Null) { this.c = c; }
    public override string GetHttpVerbName() { return c.Request.HttpMethod; }
    public override string GetKnownRequestHeader(int index) { return c.Request.Headers[GetKnownRequestHeaderName(index)]; }
    public override string GetUnknownRequestHeader(string name) { return c.Request.Headers[name]; }
    public override string[][] GetUnknownRequestHeaders() {
        return c.Request.Headers.AllKeys.Where(k => GetKnownRequestHeaderIndex(k) < 0).Select(k => new[] { k, c.Request.Headers[k] }).ToArray();
    }
    public override void SendStatus(int code, string text) { c.Response.StatusCode = code; }
    public override void SendKnownResponseHeader(int index, string value) { SendUnknownResponseHeader(GetKnownResponseHeaderName(index), value); }
    public override void SendUnknownResponseHeader(string name, string value) {
        if (name == "Content-Length") c.Response.ContentLength64 = long.Parse(value);
        else if (name != "Transfer-Encoding" && name != "Connection") c.Response.Headers[name] = value;
    }
    public override void SendResponseFromMemory(byte[] data, int length) { c.Response.OutputStream.Write(data, 0, length); }
    public override void FlushResponse(bool finalFlush) { }
    public override void EndOfRequest() { c.Response.Close(); }
}
