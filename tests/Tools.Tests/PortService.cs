/*
 * Runs a small local HTTP server for tests: the constructor starts an HttpListener and a
 * background thread that answers requests one at a time. For each request the thread records the
 * method, raw URL, headers and UTF-8 body in Requests, then answers with the current Reply text.
 * Dispose closes the listener, which ends the loop.
 */
using System;
using System.Collections.Generic;
using System.Collections.Specialized;
using System.IO;
using System.Net;
using System.Text;
using System.Threading;

namespace Tools.Tests
{
    /// <summary>
    /// The port's web service as the Bandar tests need it, on the address of App.config's
    /// BandarAddress: it keeps each request it gets and answers each with Reply.
    /// </summary>
    public sealed class PortService : IDisposable
    {
        public sealed class Request
        {
            public string Method, Url, Body;
            public NameValueCollection Headers;
        }

        public readonly List<Request> Requests = new List<Request>();
        public string Reply = "[]";
        private readonly HttpListener listener = new HttpListener();
        private readonly Thread serving;

        public PortService()
        {
            listener.Prefixes.Add("http://127.0.0.1:5091/");
            listener.Start();
            serving = new Thread(Serve) { IsBackground = true };
            serving.Start();
        }

        private void Serve()
        {
            try
            {
                while (true)
                {
                    // GetContext blocks until a request arrives; the request is recorded before
                    // its answer is sent, so by the time a client's call completes, its entry is
                    // already in Requests.
                    HttpListenerContext context = listener.GetContext();
                    using (StreamReader reader = new StreamReader(context.Request.InputStream, Encoding.UTF8))
                        lock (Requests)
                            Requests.Add(new Request { Method = context.Request.HttpMethod, Url = context.Request.RawUrl, Headers = context.Request.Headers, Body = reader.ReadToEnd() });
                    // Reply is read fresh for each request, so a test must set it before making
                    // the call.
                    byte[] reply = Encoding.UTF8.GetBytes(Reply);
                    context.Response.ContentType = "text/plain; charset=utf-8";
                    context.Response.OutputStream.Write(reply, 0, reply.Length);
                    context.Response.Close();
                }
            }
            catch (HttpListenerException) { }
            catch (ObjectDisposedException) { }
        }

        public void Dispose()
        {
            // Closing the listener makes the blocked GetContext throw, and Serve catches that to
            // end the thread quietly.
            listener.Close();
            serving.Join(5000);
        }
    }
}
