// Stand-in for the web server (IIS on the real site) that hosts the PDAService web service.
// Debian's xsp4 (4.2) does not start under Mono 6.8: it needs the TLS classes that Mono.Security
// no longer has. This is the smallest host that does the same for one application: it maps a
// virtual folder (e.g. /GT/ws) to a physical folder with ASP.NET (System.Web.Hosting) and serves
// it over HTTP (HttpListener) on one address and port.
//   mono PDAServiceHost.exe ADDRESS PORT VIRTUALPATH PHYSICALFOLDER
// ASP.NET loads this assembly again in the application's domain, so it must also lie in the
// application's bin folder.
using System;
using System.Collections.Specialized;
using System.IO;
using System.Net;
using System.Threading;
using System.Web;
using System.Web.Hosting;

public class PDAServiceHost : MarshalByRefObject
{
    public static void Main(string[] args)
    {
        string prefix = "http://" + args[0] + ":" + args[1] + "/";
        string physical = Path.GetFullPath(args[3]);
        var host = (PDAServiceHost)ApplicationHost.CreateApplicationHost(typeof(PDAServiceHost), args[2], physical);
        Console.WriteLine("Serving " + physical + " at " + prefix.TrimEnd('/') + args[2]);
        host.Run(prefix, args[2]);
    }

    public override object InitializeLifetimeService() { return null; }

    /// <summary>Runs in the application's domain: every request goes to ASP.NET.</summary>
    public void Run(string prefix, string virtualPath)
    {
        var listener = new HttpListener();
        listener.Prefixes.Add(prefix);
        listener.Start();
        while (true)
        {
            HttpListenerContext context = listener.GetContext();
            ThreadPool.QueueUserWorkItem(delegate
            {
                try { HttpRuntime.ProcessRequest(new Request(context, virtualPath)); }
                catch (Exception e) { Console.WriteLine(e); context.Response.Abort(); }
            });
        }
    }

    /// <summary>One HTTP request and its response, as ASP.NET sees them.</summary>
    private class Request : SimpleWorkerRequest
    {
        private readonly HttpListenerContext context;
        private readonly byte[] body;

        public Request(HttpListenerContext context, string virtualPath)
            : base(Page(context, virtualPath), context.Request.Url.Query.TrimStart('?'), null)
        {
            this.context = context;
            using (var memory = new MemoryStream())
            {
                context.Request.InputStream.CopyTo(memory);
                body = memory.ToArray();
            }
        }

        private static string Page(HttpListenerContext context, string virtualPath)
        {
            string path = context.Request.Url.AbsolutePath;
            return path.StartsWith(virtualPath + "/", StringComparison.OrdinalIgnoreCase) ? path.Substring(virtualPath.Length + 1) : path.TrimStart('/');
        }

        public override string GetHttpVerbName() { return context.Request.HttpMethod; }
        public override string GetHttpVersion() { return "HTTP/" + context.Request.ProtocolVersion; }
        public override string GetRawUrl() { return context.Request.RawUrl; }
        public override string GetRemoteAddress() { return context.Request.RemoteEndPoint.Address.ToString(); }
        public override int GetRemotePort() { return context.Request.RemoteEndPoint.Port; }
        public override string GetLocalAddress() { return context.Request.LocalEndPoint.Address.ToString(); }
        public override int GetLocalPort() { return context.Request.LocalEndPoint.Port; }
        public override string GetServerName() { return context.Request.Url.Host; }

        public override string GetKnownRequestHeader(int index)
        {
            return context.Request.Headers[GetKnownRequestHeaderName(index)];
        }

        public override string GetUnknownRequestHeader(string name) { return context.Request.Headers[name]; }

        public override string[][] GetUnknownRequestHeaders()
        {
            NameValueCollection headers = context.Request.Headers;
            var result = new string[headers.Count][];
            for (int i = 0; i < headers.Count; i++)
                result[i] = new[] { headers.GetKey(i), headers.Get(i) };
            return result;
        }

        public override byte[] GetPreloadedEntityBody() { return body; }
        public override bool IsEntireEntityBodyIsPreloaded() { return true; }
        public override int ReadEntityBody(byte[] buffer, int size) { return 0; }

        public override void SendStatus(int statusCode, string statusDescription)
        {
            context.Response.StatusCode = statusCode;
            context.Response.StatusDescription = statusDescription;
        }

        public override void SendKnownResponseHeader(int index, string value)
        {
            SendUnknownResponseHeader(GetKnownResponseHeaderName(index), value);
        }

        public override void SendUnknownResponseHeader(string name, string value)
        {
            if (name.Equals("Content-Length", StringComparison.OrdinalIgnoreCase))
                context.Response.ContentLength64 = long.Parse(value);
            else if (name.Equals("Content-Type", StringComparison.OrdinalIgnoreCase))
                context.Response.ContentType = value;
            else if (!name.Equals("Transfer-Encoding", StringComparison.OrdinalIgnoreCase) && !name.Equals("Connection", StringComparison.OrdinalIgnoreCase))
                context.Response.AddHeader(name, value);
        }

        public override void SendResponseFromMemory(byte[] data, int length)
        {
            if (length > 0) context.Response.OutputStream.Write(data, 0, length);
        }

        public override void SendResponseFromFile(string filename, long offset, long length)
        {
            using (var file = File.OpenRead(filename))
            {
                file.Seek(offset, SeekOrigin.Begin);
                var buffer = new byte[length < 0 ? file.Length - offset : length];
                int read = file.Read(buffer, 0, buffer.Length);
                SendResponseFromMemory(buffer, read);
            }
        }

        /// <summary>
        /// Sending a response from a file handle throws NotSupportedException here, unlike IIS,
        /// which can send a response straight from an open file handle.
        /// </summary>
        public override void SendResponseFromFile(IntPtr handle, long offset, long length) { throw new NotSupportedException(); }
        public override void FlushResponse(bool finalFlush) { context.Response.OutputStream.Flush(); }
        public override void EndOfRequest() { context.Response.Close(); }
    }
}
