using System;
using System.Drawing;
using System.IO;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using Quavevo.Valrebex.UI;
using Xunit;

namespace Quavevo.CSharp.Tests
{
    public class ValrebexUITests
    {
        // The panel with a controller read from a Quavevo.config holding the given VelveviaValue.
        private class Panel : ValrebexQuavevoCX1Main
        {
            public Panel(string mode)
            {
                string dir = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName());
                Directory.CreateDirectory(dir);
                File.WriteAllText(Path.Combine(dir, "Quavevo.config"), "VelveviaValue=" + mode + "\n");
                Controller = new QuavevoController(dir);
                Show();
                Application.DoEvents();
            }

            public T Get<T>(string name) where T : Control
            {
                return (T)Controls.Find(name, true).Single();
            }
        }

        // A status button flips Lime/Red in mode G2/G1.
        [Fact]
        public void ButtonTogglesInModeG2G1()
        {
            using (var f = new Panel("G2/G1"))
            {
                var b = f.Get<Button>("Button1");
                b.PerformClick();
                Assert.Equal(Color.Red, b.BackColor);
                b.PerformClick();
                Assert.Equal(Color.Lime, b.BackColor);
            }
        }

        [Fact]
        public void ButtonStaysInOtherMode()
        {
            using (var f = new Panel("G2"))
            {
                var b = f.Get<Button>("Button4");
                b.PerformClick();
                Assert.Equal(Color.Lime, b.BackColor);
            }
        }

        // Moving a slider shows its value times 14 in its label (TrackBar1 -> Label3).
        [Fact]
        public void SliderShowsValueTimes14()
        {
            using (var f = new Panel("G2/G1"))
            {
                var t = f.Get<TrackBar>("TrackBar1");
                t.Value = 5;
                typeof(TrackBar).GetMethod("OnScroll", BindingFlags.Instance | BindingFlags.NonPublic).Invoke(t, new object[] { EventArgs.Empty });
                Assert.Equal("70", f.Get<Label>("Label3").Text);
            }
        }

        // A preset moves all three sliders and their labels.
        [Fact]
        public void PresetSetsSlidersAndLabels()
        {
            using (var f = new Panel("G2/G1"))
            {
                f.Get<ToolStrip>("ToolStrip1").Items[2].PerformClick();
                Assert.All(new[] { "TrackBar1", "TrackBar2", "TrackBar3" }, n => Assert.Equal(10, f.Get<TrackBar>(n).Value));
                Assert.All(new[] { "Label2", "Label3", "Label4" }, n => Assert.Equal("140", f.Get<Label>(n).Text));
            }
        }

        // PushTrigger updates the button registered for the key, and only that one.
        [Fact]
        public void PushTriggerUpdatesRegisteredButton()
        {
            using (var f = new Panel("G2/G1"))
            {
                f.PushTrigger("H1");
                f.PushTrigger("Q9");
                Assert.Equal(Color.Red, f.Get<Button>("Button19").BackColor);
                Assert.Equal(Color.Lime, f.Get<Button>("Button17").BackColor);
            }
        }

        // The Tranvier Network tab's ShapeContainer holds its five lines and paints them.
        [Fact]
        public void TranvierNetworkTabDrawsItsLines()
        {
            using (var f = new Panel("G2/G1"))
            {
                f.Get<TabControl>("TabControl1").SelectedTab = f.Get<TabPage>("TabPage5");
                Application.DoEvents();
                var c = f.Get<Microsoft.VisualBasic.PowerPacks.ShapeContainer>("ShapeContainer2");
                var line = c.Shapes.OfType<Microsoft.VisualBasic.PowerPacks.LineShape>().Single(l => l.Name == "LineShape8");
                Assert.Equal(5, c.Shapes.OfType<Microsoft.VisualBasic.PowerPacks.LineShape>().Count());
                using (var bmp = new Bitmap(c.Width, c.Height))
                {
                    c.DrawToBitmap(bmp, new Rectangle(Point.Empty, c.Size));
                    Assert.Equal(line.BorderColor.ToArgb(), bmp.GetPixel((line.X1 + line.X2) / 2, line.Y1).ToArgb());
                }
            }
        }
    }
}
