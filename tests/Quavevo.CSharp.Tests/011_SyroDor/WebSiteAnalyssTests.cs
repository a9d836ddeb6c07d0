using System.Linq;
using System.Net;
using System.Net.Sockets;
using System.Text;
using System.Threading.Tasks;
using SyroDor;
using Xunit;

namespace Quavevo.CSharp.Tests
{
    public class WebSiteAnalyssTests
    {
        const string Page = "<html><head><title>Start</title>{0}<script type=\"text/javascript\" src=\"a.js\"></script>" +
            "<meta name=\"author\" content=\"Ada\"/><link rel=\"stylesheet\" type=\"text/css\" href=\"s.css\"/></head><body/></html>";

        [Fact]
        public void ReadsTheHeaderWithAndWithoutBase()
        {
            var header = new WebSiteAnalyss().Analyss(string.Format(Page, "<base href=\"http://example.org/\"/>"), InputMode.Text).Header;
            Assert.Equal("Start", header.Title);
            Assert.Equal("http://example.org/", header.Base);
            Assert.Equal("a.js", header.Scripts.Single().Surce);
            Assert.Equal("Ada", header.Tags.Single().Content);
            Assert.Equal("s.css", header.MetaLinks.Single().Adress);

            header = new WebSiteAnalyss().Analyss(string.Format(Page, ""), InputMode.Text).Header;
            Assert.Null(header.Base);
            Assert.Equal("Start", header.Title);
        }

        [Fact]
        public void ReadsXhtmlWithItsDefaultNamespace()
        {
            var xhtml = string.Format(Page, "").Replace("<html>", "<html xmlns=\"http://www.w3.org/1999/xhtml\">");
            var header = new WebSiteAnalyss().Analyss(xhtml, InputMode.Text).Header;
            Assert.Equal("Start", header.Title);
            Assert.Single(header.Scripts);
        }

        [Fact]
        public void DownloadsAndAnalysesALocalPage()
        {
            var probe = new TcpListener(IPAddress.Loopback, 0);
            probe.Start();
            var url = string.Format("http://127.0.0.1:{0}/", ((IPEndPoint)probe.LocalEndpoint).Port);
            probe.Stop();
            using (var listener = new HttpListener())
            {
                listener.Prefixes.Add(url);
                listener.Start();
                var serve = Task.Run(() =>
                {
                    var ctx = listener.GetContext();
                    var body = Encoding.UTF8.GetBytes(Quavevo.QuavevoToolset.QuavevoToolset.DocTypePublicHTML40 + string.Format(Page, ""));
                    ctx.Response.OutputStream.Write(body, 0, body.Length);
                    ctx.Response.Close();
                });
                var header = new WebSiteAnalyss().Analyss(url + "index.html", InputMode.Download).Header;
                serve.Wait();
                Assert.Equal("Start", header.Title);
            }
        }
    }
}
