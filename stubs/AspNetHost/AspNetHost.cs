// Stand-in for xsp4, the ASP.NET web server of Debian's mono-xsp4 (its 4.2 build cannot start under Mono 6.8: its
// server classes need TLS types that Mono.Security no longer has): serves a web folder's ASP.NET application on
// 127.0.0.1 through HttpListener and System.Web's own hosting and request pipeline.
using System;
using System.Collections.Generic;
using System.IO;
using System.Net;
using System.Threading;
using System.Web;
using System.Web.Hosting;

namespace AspNetHost {
    [Serializable]
    public class Response {
        public int Status;
        public List<KeyValuePair<string, string>> Headers = new List<KeyValuePair<string, string>>();
        public byte[] Body;
    }
    // Runs in the application's own domain; its assembly is put into the site's bin folder for that.
    public class RequestRunner : MarshalByRefObject {
        public static RequestRunner Create(string sitePath) {
            sitePath = Path.GetFullPath(sitePath);
            string assemblyPath = typeof(RequestRunner).Assembly.Location;
            string binPath = Path.Combine(sitePath, "bin");
            Directory.CreateDirectory(binPath);
            File.Copy(assemblyPath, Path.Combine(binPath, Path.GetFileName(assemblyPath)), true);
            return (RequestRunner)ApplicationHost.CreateApplicationHost(typeof(RequestRunner), "/", sitePath);
        }
        public Response Process(string page, string query) {
            CapturingWorkerRequest request = new CapturingWorkerRequest(page, query);
            HttpRuntime.ProcessRequest(request);
            request.Finished.WaitOne(TimeSpan.FromSeconds(60));
            request.Response.Body = request.Body.ToArray();
            return request.Response;
        }
        public override object InitializeLifetimeService() {
            return null;
        }
    }
    class CapturingWorkerRequest : SimpleWorkerRequest {
        public readonly Response Response = new Response { Status = 200 };
        public readonly MemoryStream Body = new MemoryStream();
        public readonly ManualResetEvent Finished = new ManualResetEvent(false);
        public CapturingWorkerRequest(string page, string query) : base(page, query, TextWriter.Null) {
        }
        public override void SendStatus(int statusCode, string statusDescription) {
            Response.Status = statusCode;
        }
        public override void SendKnownResponseHeader(int index, string value) {
            Response.Headers.Add(new KeyValuePair<string, string>(GetKnownResponseHeaderName(index), value));
        }
        public override void SendUnknownResponseHeader(string name, string value) {
            Response.Headers.Add(new KeyValuePair<string, string>(name, value));
        }
        public override void SendResponseFromMemory(byte[] data, int length) {
            Body.Write(data, 0, length);
        }
        public override void SendResponseFromFile(string filename, long offset, long length) {
            using(FileStream file = File.OpenRead(filename)) {
                file.Seek(offset, SeekOrigin.Begin);
                byte[] buffer = new byte[length < 0 ? file.Length - offset : length];
                int read = file.Read(buffer, 0, buffer.Length);
                Body.Write(buffer, 0, read);
            }
        }
        public override void EndOfRequest() {
            Finished.Set();
        }
    }
    static class Program {
        // Usage: AspNetHost.exe <port> <site folder>
        static void Main(string[] args) {
            RequestRunner runner = RequestRunner.Create(args[1]);
            HttpListener listener = new HttpListener();
            listener.Prefixes.Add("http://127.0.0.1:" + int.Parse(args[0]) + "/");
            listener.Start();
            Console.WriteLine("Serving " + Path.GetFullPath(args[1]) + " on http://127.0.0.1:" + args[0] + "/");
            while(true) {
                HttpListenerContext context = listener.GetContext();
                // Requests are served one at a time, and only the path and query string reach the
                // page. Unlike xsp4, the request's method, headers and body are never passed on,
                // so posted form data is lost.
                Response response = runner.Process(context.Request.Url.AbsolutePath.TrimStart('/'), context.Request.Url.Query.TrimStart('?'));
                context.Response.StatusCode = response.Status;
                foreach(KeyValuePair<string, string> header in response.Headers)
                    if(!WebHeaderCollection.IsRestricted(header.Key, true))
                        context.Response.AddHeader(header.Key, header.Value);
                context.Response.OutputStream.Write(response.Body, 0, response.Body.Length);
                context.Response.Close();
            }
        }
    }
}
