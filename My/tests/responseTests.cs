/*
 * Exercises webget.response against an HttpListener bound to a free loopback port. Setting URL
 * sends the request synchronously, so each test queues its answers with Answer before assigning
 * URL. Each queued work item serves exactly one request, so a redirect needs two answers queued.
 * Dispose closes the listener after each test.
 */
using System;
using System.Net;
using System.Net.Sockets;
using System.Text;
using System.Threading;
using Xunit;

namespace webget.Tests
{
    /// <summary>
    /// webget.response against an HttpListener on this machine that answers each request as the
    /// test lays it out.
    /// </summary>
    public class responseTests : IDisposable
    {
        private readonly HttpListener listener = new HttpListener();
        private readonly string url;

        public responseTests()
        {
            // Port 0 lets the OS choose a free port; the probe is stopped so HttpListener can bind
            // that port.
            var probe = new TcpListener(IPAddress.Loopback, 0);
            probe.Start();
            url = "http://127.0.0.1:" + ((IPEndPoint)probe.LocalEndpoint).Port + "/";
            probe.Stop();
            listener.Prefixes.Add(url);
            listener.Start();
        }

        public void Dispose()
        {
            listener.Close();
        }

        private void Answer(int status, string body, string location = null)
        {
            // GetContext blocks on a pool thread until the response under test connects.
            ThreadPool.QueueUserWorkItem(_ =>
            {
                var context = listener.GetContext();
                context.Response.StatusCode = status;
                if (location != null) context.Response.RedirectLocation = location;
                var bytes = Encoding.UTF8.GetBytes(body);
                context.Response.OutputStream.Write(bytes, 0, bytes.Length);
                context.Response.Close();
            });
        }

        [Fact]
        public void PageGivesDataAndStatus()
        {
            // The non-ASCII text checks that Answer's UTF-8 bytes come back intact through
            // StreamReader.
            Answer(200, "30 b 兵長\n10 a 四等兵\n");
            var page = new response();
            page.URL = url;
            Assert.Equal(HttpStatusCode.OK, page.STATUS);
            Assert.Equal("30 b 兵長\n10 a 四等兵\n", page.DATA);
            Assert.Equal("OK", page.MESSAGE);
        }

        [Fact]
        public void HttpErrorGivesMinusOneMessageAndEmptyData()
        {
            var page = new response();
            // Loading a page first proves the failed request clears DATA rather than keeping the
            // earlier text.
            Answer(200, "earlier page");
            page.URL = url;
            Answer(404, "missing");
            page.URL = url + "missing";
            // GetResponse throws on 404, so STATUS holds -1 and MESSAGE holds the exception text.
            Assert.Equal(-1, (int)page.STATUS);
            Assert.Contains("404", page.MESSAGE);
            Assert.Equal("", page.DATA);
        }

        [Fact]
        public void RedirectIsFollowedUnlessAutoIsFalse()
        {
            var page = new response();
            // With AUTO still true, the 302 is followed to url + "there", so DATA comes from the
            // second answer.
            Answer(302, "moved", url + "there");
            Answer(200, "there");
            page.URL = url;
            Assert.Equal(HttpStatusCode.OK, page.STATUS);
            Assert.Equal("there", page.DATA);

            // AUTO must change before URL is set, because assigning URL sends the request at once.
            page.AUTO = false;
            Answer(302, "moved", url + "there");
            page.URL = url;
            // Without redirects, GetResponse returns the 302 itself, so DATA is its body.
            Assert.Equal(HttpStatusCode.Found, page.STATUS);
            Assert.Equal("moved", page.DATA);
        }
    }
}
