using System.Drawing;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using Quavevo.BeldeVia.Riplay;
using Xunit;

namespace Quavevo.CSharp.Tests
{
    public class RiplayTests
    {
        private static T Find<T>(Form f, string name) where T : Control
        {
            return (T)f.Controls.Find(name, true).Single();
        }

        private static void Enter(Control box, string text)
        {
            box.Text = text;
            typeof(Control).GetMethod("OnKeyDown", BindingFlags.NonPublic | BindingFlags.Instance)
                .Invoke(box, new object[] { new KeyEventArgs(Keys.Return) });
            Application.DoEvents();
        }

        // A line is answered from the wireframe syntaxor file; an unknown line gets the syntax error; #cls clears.
        [Fact]
        public void ConsoleAnswersAndClears()
        {
            using (var f = new wireframe_replay())
            {
                f.Show();
                Application.DoEvents();
                var input = Find<RichTextBox>(f, "RichTextBox1");
                var list = Find<ListBox>(f, "ListBox1");
                Enter(input, "riplay");
                Enter(input, "riplay : nothing");
                Assert.Equal(new object[] { "* Riplay Wireframe : ONLINE", "*ERROR: System erwarten Gültigen Syntax!" }, list.Items.Cast<object>());
                Assert.Equal("", input.Text);
                Enter(input, "#cls");
                Assert.Empty(list.Items);
            }
        }

        // A syntax with type 0 raises the engine's Aktion, which turns the console dark.
        [Fact]
        public void AktionZeroTurnsConsoleDark()
        {
            using (var f = new wireframe_replay())
            {
                f.Show();
                var list = Find<ListBox>(f, "ListBox1");
                Enter(Find<RichTextBox>(f, "RichTextBox1"), "riplay : dark");
                Assert.Equal(Color.Black, list.BackColor);
                Assert.Equal(Color.Lime, list.ForeColor);
            }
        }

        // "kill holovision" shows the status label and unlocks "aktive drill"; both go to the history.
        [Fact]
        public void KillHolovisionUnlocksAktiveDrill()
        {
            using (var f = new FrameBorderInterfaceFBI())
            {
                f.Show();
                var input = Find<TextBox>(f, "id_therminal");
                Enter(input, "kill holovision");
                Enter(input, "aktive drill");
                var label = Find<Label>(f, "id_visualChancher");
                Assert.True(label.Visible);
                Assert.Equal("Set Target [ztp://galdaro-velvevia.net]", label.Text);
                Assert.Equal(new object[] { "kill holovision", "aktive drill" }, Find<ListBox>(f, "ListBox1").Items.Cast<object>());
            }
        }

        // A path command writes its lines to the master and subvisor panes.
        [Fact]
        public void PathCommandWritesOutput()
        {
            using (var f = new FrameBorderInterfaceFBI())
            {
                f.Show();
                Enter(Find<TextBox>(f, "id_therminal"), "./net/hall/");
                Assert.Contains("Hall Module Online!", Find<RichTextBox>(f, "id_master").Text);
                Assert.Contains("Hall at 00014xC5", Find<RichTextBox>(f, "id_subvisor").Text);
            }
        }
    }
}
