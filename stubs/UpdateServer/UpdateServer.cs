// Stand-in for the vendor's web servers that 010 (Welravik.Apps.Core) calls: the update catalogue
// (GET .../SetupInfo.xml, served from a data file), the download page (GET .../download/) and the
// usage log (POST .../AppUseLogs, JSON, recorded in memory and appended to a file). 127.0.0.1 only.
using System;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using System.Net;
using System.Net.Sockets;
using System.Text;
using System.Threading;
using System.Xml.Linq;

namespace UpdateServer
{
    public class UpdateServer
    {
        readonly HttpListener listener = new HttpListener();
        readonly List<string> logs = new List<string>();
        Thread thread;

        public string DataFile { get; set; }
        public string LogFile { get; set; }
        public int Port { get; private set; }
        public string BaseUrl => "http://127.0.0.1:" + Port + "/";
        public string SetupInfoUrl => BaseUrl + "media/update/SetupInfo.xml";
        public string AppUseLogsUrl => BaseUrl + "database/AppUseLogs";
        public string DownloadUrl => BaseUrl + "download/";

        public UpdateServer(string dataFile, string logFile = null)
        {
            DataFile = dataFile;
            LogFile = logFile;
        }

        /// <summary>The usage-log entries received so far (the posted JSON texts).</summary>
        public string[] Logs { get { lock (logs) return logs.ToArray(); } }

        /// <summary>Starts listening; port 0 takes a free port.</summary>
        public void Start(int port = 0)
        {
            if (port == 0)
            {
                var probe = new TcpListener(IPAddress.Loopback, 0);
                probe.Start();
                port = ((IPEndPoint)probe.LocalEndpoint).Port;
                probe.Stop();
            }
            Port = port;
            listener.Prefixes.Add(BaseUrl);
            listener.Start();
            thread = new Thread(Serve) { IsBackground = true };
            thread.Start();
        }

        public void Stop()
        {
            listener.Close();
            thread?.Join(2000);
        }

        void Serve()
        {
            while (listener.IsListening)
            {
                HttpListenerContext ctx;
                try { ctx = listener.GetContext(); }
                catch (Exception) { return; }
                try { Handle(ctx); }
                catch (Exception ex) { Reply(ctx, 500, "text/plain", ex.Message); }
            }
        }

        void Handle(HttpListenerContext ctx)
        {
            var req = ctx.Request;
            var path = req.Url.AbsolutePath;
            if (req.HttpMethod == "GET" && path.EndsWith("/SetupInfo.xml", StringComparison.OrdinalIgnoreCase))
            {
                if (File.Exists(DataFile)) Reply(ctx, 200, "text/xml", File.ReadAllText(DataFile));
                else Reply(ctx, 404, "text/plain", "no catalogue");
            }
            else if (req.HttpMethod == "GET" && path.TrimEnd('/').EndsWith("/download", StringComparison.OrdinalIgnoreCase))
            {
                var versions = XDocument.Load(DataFile).Root.Elements("SetupVersion");
                var rows = versions.Select(v => "<li>AxisVM " + v.Element("AxisVMVersion")?.Value + ": " +
                    string.Join(", ", v.Elements("App").Select(a => a.Element("FullName")?.Value + " " + a.Element("Version")?.Value + "." +
                    a.Element("Subversion")?.Value + "." + a.Element("Release")?.Value)) + "</li>");
                Reply(ctx, 200, "text/html", "<html><body><h1>Downloads</h1><ul>" + string.Concat(rows) + "</ul></body></html>");
            }
            else if (path.EndsWith("/AppUseLogs", StringComparison.OrdinalIgnoreCase))
            {
                if (req.HttpMethod != "POST") { Reply(ctx, 405, "text/plain", "POST only"); return; }
                if (req.ContentType == null || !req.ContentType.StartsWith("application/json")) { Reply(ctx, 415, "text/plain", "JSON only"); return; }
                string body;
                using (var r = new StreamReader(req.InputStream, Encoding.UTF8)) body = r.ReadToEnd();
                lock (logs)
                {
                    logs.Add(body);
                    if (LogFile != null) File.AppendAllText(LogFile, body + Environment.NewLine);
                }
                Reply(ctx, 201, "application/json", body);
            }
            else Reply(ctx, 404, "text/plain", "not found");
        }

        static void Reply(HttpListenerContext ctx, int status, string type, string text)
        {
            var bytes = Encoding.UTF8.GetBytes(text);
            ctx.Response.StatusCode = status;
            ctx.Response.ContentType = type + "; charset=utf-8";
            ctx.Response.ContentLength64 = bytes.Length;
            ctx.Response.OutputStream.Write(bytes, 0, bytes.Length);
            ctx.Response.Close();
        }

        /// <summary>UpdateServer.exe [port] [data file] [log file]: serves until Enter is pressed.</summary>
        public static void Main(string[] args)
        {
            var port = args.Length > 0 ? int.Parse(args[0]) : 8080;
            var data = args.Length > 1 ? args[1] : Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "SetupInfo.xml");
            var log = args.Length > 2 ? args[2] : "AppUseLogs.jsonl";
            var server = new UpdateServer(data, log);
            server.Start(port);
            Console.WriteLine("Update catalogue: " + server.SetupInfoUrl);
            Console.WriteLine("Usage log:        " + server.AppUseLogsUrl + " -> " + Path.GetFullPath(log));
            Console.WriteLine("Download page:    " + server.DownloadUrl);
            Console.WriteLine("Press Enter to stop.");
            if (Console.IsInputRedirected) Thread.Sleep(Timeout.Infinite); else Console.ReadLine();
            server.Stop();
        }
    }
}
