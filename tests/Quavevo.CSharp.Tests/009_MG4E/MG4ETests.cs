using System;
using System.Diagnostics;
using System.IO;
using System.Linq;
using System.Resources;
using System.Windows.Forms;
using Quavevo.Compatiblity.MG4E;
using Xunit;

namespace Quavevo.CSharp.Tests
{
    public class MG4ETests
    {
        private static string Text(Form f, string name)
        {
            return f.Controls.Find(name, true).Single().Text;
        }

        // Runs the dialog until its counter shows the whole data stepped through.
        private static void RunThrough(Dialog1 f, int length)
        {
            f.Show();
            var watch = Stopwatch.StartNew();
            while (Text(f, "Label11") != length + "/" + length && watch.ElapsedMilliseconds < 20000)
                Application.DoEvents();
            Assert.Equal(length + "/" + length, Text(f, "Label11"));
        }

        private static string Count(string data, params char[] chars)
        {
            return "00000x" + data.Count(c => chars.Contains(c));
        }

        // The built-in data is stepped through and every character is counted, the first one too.
        [Fact]
        public void CountsBuiltInData()
        {
            string data = new ResourceManager("Quavevo.Compatiblity.MG4E.SestraxData_W1", typeof(Dialog1).Assembly).GetString("STX_W1_01");
            using (var f = new Dialog1())
            {
                RunThrough(f, data.Length);
                Assert.Equal(Count(data, '@'), Text(f, "Label2"));
                Assert.Equal(Count(data, 'r'), Text(f, "Label3"));
                Assert.Equal(Count(data, 'M', 'm', 'A', 'a'), Text(f, "Label4"));
                Assert.Equal(Count(data, 'I', 'i'), Text(f, "Label5"));
                Assert.Equal(Count(data, ' '), Text(f, "Label7"));
                Assert.Equal(data.Last().ToString(), Text(f, "Label1"));
            }
        }

        // A file is read once and stepped through to its end without error boxes.
        [Fact]
        public void CountsFile()
        {
            string path = Path.GetTempFileName();
            File.WriteAllText(path, "@r@ Max iX!");
            try
            {
                using (var f = new Dialog1(path))
                {
                    RunThrough(f, 11);
                    Assert.Equal("00000x2", Text(f, "Label2"));
                    Assert.Equal("00000x1", Text(f, "Label3"));
                    Assert.Equal("00000x2", Text(f, "Label4"));
                    Assert.Equal("00000x1", Text(f, "Label5"));
                    Assert.Equal("00000x2", Text(f, "Label6"));
                    Assert.Equal("00000x2", Text(f, "Label7"));
                    Assert.Equal("!", Text(f, "Label1"));
                }
            }
            finally
            {
                File.Delete(path);
            }
        }
    }
}
