using System;
using System.ComponentModel;
using System.Drawing;
using System.Linq;
using System.Runtime.CompilerServices;
using System.Windows.Forms;

namespace Quavevo.BeldeVia.Riplay
{
    [global::Microsoft.VisualBasic.CompilerServices.DesignerGenerated()]
    public class FrameBorderInterfaceFBI : System.Windows.Forms.Form
    {
        private static readonly Microsoft.VisualBasic.Logging.Log ApplicationLog = new Microsoft.VisualBasic.Logging.Log();

        private object intA;
        private object intC;
        private int ValueCache;
        protected bool Pull;

        public FrameBorderInterfaceFBI()
        {
            // Load is subscribed before InitializeComponent; the handler is empty.
            Load += FrameBorderInterfaceFBI_Load;
            intA = 1;
            intC = 14;
            // ValueCache is still its default 0 here, so this always stores 0.
            ValueCache = ValueCache == 1 ? -1 : 0;
            InitializeComponent();
        }

        // Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
        [System.Diagnostics.DebuggerNonUserCode()]
        protected override void Dispose(bool disposing)
        {
            // The finally block ensures the base form is disposed even if disposing the component
            // container throws.
            try
            {
                if (disposing && (components != null))
                {
                    components.Dispose();
                }
            }
            finally
            {
                base.Dispose(disposing);
            }
        }

        // Für Windows Form-Designer erforderlich
        private System.ComponentModel.IContainer components;

        // Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
        // Das Bearbeiten ist mit dem Windows Form-Designer möglich.
        // Das Bearbeiten mit dem Code-Editor ist nicht möglich.
        [System.Diagnostics.DebuggerStepThrough()]
        private void InitializeComponent()
        {
            components = new System.ComponentModel.Container();
            Panel1 = new System.Windows.Forms.Panel();
            Panel4 = new System.Windows.Forms.Panel();
            id_subvisor = new System.Windows.Forms.RichTextBox();
            Panel3 = new System.Windows.Forms.Panel();
            ListBox1 = new System.Windows.Forms.ListBox();
            id_therminal = new System.Windows.Forms.TextBox();
            Panel2 = new System.Windows.Forms.Panel();
            id_visualChancher = new System.Windows.Forms.Label();
            id_master = new System.Windows.Forms.RichTextBox();
            Timer1 = new System.Windows.Forms.Timer(components);
            Panel1.SuspendLayout();
            Panel4.SuspendLayout();
            Panel3.SuspendLayout();
            Panel2.SuspendLayout();
            SuspendLayout();
            // 
            // Panel1
            // 
            Panel1.Controls.Add(Panel4);
            Panel1.Controls.Add(Panel3);
            Panel1.Dock = System.Windows.Forms.DockStyle.Bottom;
            Panel1.Font = new System.Drawing.Font("Consolas", 8.25f, System.Drawing.FontStyle.Bold);
            Panel1.Location = new System.Drawing.Point(0, 362);
            Panel1.Name = "Panel1";
            Panel1.Size = new System.Drawing.Size(823, 173);
            Panel1.TabIndex = 0;
            // 
            // Panel4
            // 
            Panel4.Controls.Add(id_subvisor);
            Panel4.Dock = System.Windows.Forms.DockStyle.Fill;
            Panel4.Font = new System.Drawing.Font("Consolas", 8.25f, System.Drawing.FontStyle.Bold);
            Panel4.Location = new System.Drawing.Point(395, 0);
            Panel4.Name = "Panel4";
            Panel4.Size = new System.Drawing.Size(428, 173);
            Panel4.TabIndex = 1;
            // 
            // id_subvisor
            // 
            id_subvisor.BackColor = System.Drawing.Color.Black;
            id_subvisor.BorderStyle = System.Windows.Forms.BorderStyle.None;
            id_subvisor.Dock = System.Windows.Forms.DockStyle.Fill;
            id_subvisor.Font = new System.Drawing.Font("Consolas", 8.25f, System.Drawing.FontStyle.Bold);
            id_subvisor.ForeColor = System.Drawing.Color.Red;
            id_subvisor.Location = new System.Drawing.Point(0, 0);
            id_subvisor.Name = "id_subvisor";
            id_subvisor.ReadOnly = true;
            id_subvisor.Size = new System.Drawing.Size(428, 173);
            id_subvisor.TabIndex = 2;
            id_subvisor.Text = "";
            // 
            // Panel3
            // 
            Panel3.Controls.Add(ListBox1);
            Panel3.Controls.Add(id_therminal);
            Panel3.Dock = System.Windows.Forms.DockStyle.Left;
            Panel3.Font = new System.Drawing.Font("Consolas", 8.25f, System.Drawing.FontStyle.Bold);
            Panel3.Location = new System.Drawing.Point(0, 0);
            Panel3.Name = "Panel3";
            Panel3.Size = new System.Drawing.Size(395, 173);
            Panel3.TabIndex = 0;
            // 
            // ListBox1
            // 
            ListBox1.BackColor = System.Drawing.Color.Black;
            ListBox1.BorderStyle = System.Windows.Forms.BorderStyle.None;
            ListBox1.Dock = System.Windows.Forms.DockStyle.Fill;
            ListBox1.ForeColor = System.Drawing.Color.Blue;
            ListBox1.FormattingEnabled = true;
            ListBox1.Location = new System.Drawing.Point(0, 20);
            ListBox1.Name = "ListBox1";
            ListBox1.Size = new System.Drawing.Size(395, 153);
            ListBox1.TabIndex = 14;
            // 
            // id_therminal
            // 
            id_therminal.BackColor = System.Drawing.Color.Black;
            id_therminal.Dock = System.Windows.Forms.DockStyle.Top;
            id_therminal.ForeColor = System.Drawing.Color.Blue;
            id_therminal.Location = new System.Drawing.Point(0, 0);
            id_therminal.Name = "id_therminal";
            id_therminal.Size = new System.Drawing.Size(395, 20);
            id_therminal.TabIndex = 0;
            // 
            // Panel2
            // 
            Panel2.Controls.Add(id_visualChancher);
            Panel2.Controls.Add(id_master);
            Panel2.Dock = System.Windows.Forms.DockStyle.Fill;
            Panel2.Font = new System.Drawing.Font("Consolas", 8.25f, System.Drawing.FontStyle.Bold);
            Panel2.Location = new System.Drawing.Point(0, 0);
            Panel2.Name = "Panel2";
            Panel2.Size = new System.Drawing.Size(823, 362);
            Panel2.TabIndex = 1;
            // 
            // id_visualChancher
            // 
            id_visualChancher.AutoSize = true;
            id_visualChancher.ForeColor = System.Drawing.Color.Lime;
            id_visualChancher.Location = new System.Drawing.Point(786, 9);
            id_visualChancher.Name = "id_visualChancher";
            id_visualChancher.Size = new System.Drawing.Size(25, 13);
            id_visualChancher.TabIndex = 2;
            id_visualChancher.Text = "N/A";
            id_visualChancher.Visible = false;
            // 
            // id_master
            // 
            id_master.BackColor = System.Drawing.Color.Black;
            id_master.BorderStyle = System.Windows.Forms.BorderStyle.None;
            id_master.Dock = System.Windows.Forms.DockStyle.Fill;
            id_master.Font = new System.Drawing.Font("Consolas", 8.25f, System.Drawing.FontStyle.Bold);
            id_master.ForeColor = System.Drawing.Color.Lime;
            id_master.Location = new System.Drawing.Point(0, 0);
            id_master.Name = "id_master";
            id_master.ReadOnly = true;
            id_master.Size = new System.Drawing.Size(823, 362);
            id_master.TabIndex = 1;
            id_master.Text = "";
            // 
            // Timer1
            // 
            Timer1.Enabled = true;
            Timer1.Interval = 1000;
            // 
            // FrameBorderInterfaceFBI
            // 
            AutoScaleDimensions = new System.Drawing.SizeF(6.0f, 13.0f);
            AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            BackColor = System.Drawing.Color.Black;
            ClientSize = new System.Drawing.Size(823, 535);
            Controls.Add(Panel2);
            Controls.Add(Panel1);
            MaximizeBox = false;
            Name = "FrameBorderInterfaceFBI";
            Text = "FrameBorderInterfaceFBI";
            Panel1.ResumeLayout(false);
            Panel4.ResumeLayout(false);
            Panel3.ResumeLayout(false);
            Panel3.PerformLayout();
            Panel2.ResumeLayout(false);
            Panel2.PerformLayout();
            ResumeLayout(false);
        }

        internal virtual System.Windows.Forms.Panel Panel1
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get { return _Panel1; }
            [System.Diagnostics.DebuggerNonUserCode()]
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { _Panel1 = value; }
        }

        private System.Windows.Forms.Panel _Panel1;

        internal virtual System.Windows.Forms.Panel Panel4
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get { return _Panel4; }
            [System.Diagnostics.DebuggerNonUserCode()]
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { _Panel4 = value; }
        }

        private System.Windows.Forms.Panel _Panel4;

        internal virtual System.Windows.Forms.RichTextBox id_subvisor
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get { return _id_subvisor; }
            [System.Diagnostics.DebuggerNonUserCode()]
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { _id_subvisor = value; }
        }

        private System.Windows.Forms.RichTextBox _id_subvisor;

        internal virtual System.Windows.Forms.Panel Panel3
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get { return _Panel3; }
            [System.Diagnostics.DebuggerNonUserCode()]
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { _Panel3 = value; }
        }

        private System.Windows.Forms.Panel _Panel3;

        internal virtual System.Windows.Forms.Panel Panel2
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get { return _Panel2; }
            [System.Diagnostics.DebuggerNonUserCode()]
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { _Panel2 = value; }
        }

        private System.Windows.Forms.Panel _Panel2;

        internal virtual System.Windows.Forms.RichTextBox id_master
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get { return _id_master; }
            [System.Diagnostics.DebuggerNonUserCode()]
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _id_master = value;
            }
        }

        private System.Windows.Forms.RichTextBox _id_master;

        internal virtual System.Windows.Forms.ListBox ListBox1
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get { return _ListBox1; }
            [System.Diagnostics.DebuggerNonUserCode()]
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { _ListBox1 = value; }
        }

        private System.Windows.Forms.ListBox _ListBox1;

        internal virtual System.Windows.Forms.TextBox id_therminal
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get { return _id_therminal; }
            [System.Diagnostics.DebuggerNonUserCode()]
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                // Unhooking from the old box and hooking the new one keeps exactly one KeyDown
                // subscription whenever the control is replaced. InitializeComponent assigns
                // through this setter, which is what wires the handler.
                System.Windows.Forms.KeyEventHandler oldsubkeyFileDescriptor = id_therminal_KeyDown;
                if ((_id_therminal != null))
                {
                    _id_therminal.KeyDown -= oldsubkeyFileDescriptor;
                }

                _id_therminal = value;
                if ((_id_therminal != null))
                {
                    _id_therminal.KeyDown += oldsubkeyFileDescriptor;
                }
            }
        }

        private System.Windows.Forms.TextBox _id_therminal;

        internal virtual System.Windows.Forms.Label id_visualChancher
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get { return _id_visualChancher; }
            [System.Diagnostics.DebuggerNonUserCode()]
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { _id_visualChancher = value; }
        }

        private System.Windows.Forms.Label _id_visualChancher;

        internal virtual System.Windows.Forms.Timer Timer1
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get { return _Timer1; }
            [System.Diagnostics.DebuggerNonUserCode()]
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                // Same rewiring as the terminal setter, so Timer1_Tick stays attached to whichever
                // timer instance is current.
                System.EventHandler oldsubTick = Timer1_Tick;
                if ((_Timer1 != null))
                {
                    _Timer1.Tick -= oldsubTick;
                }

                _Timer1 = value;
                if ((_Timer1 != null))
                {
                    _Timer1.Tick += oldsubTick;
                }
            }
        }

        private System.Windows.Forms.Timer _Timer1;

        private void FrameBorderInterfaceFBI_Load(object sender, System.EventArgs e)
        {
        }

        protected void WriteLine(string Value)
        {
            id_subvisor.AppendText(Value + System.Environment.NewLine);
        }

        protected void WriteMaster(string Value)
        {
            id_master.AppendText(Value + System.Environment.NewLine);
        }

        private static bool IsEmptyArgument(string value)
        {
            return string.IsNullOrEmpty(value);
        }

        /// <summary>
        /// Runs on every key press but acts only on Return, so typed text accumulates in the box
        /// until Enter is pressed.
        /// </summary>
        private void id_therminal_KeyDown(object sender, System.Windows.Forms.KeyEventArgs e)
        {
            try
            {
                // The raw text is captured before any parsing; it is what gets logged and is also
                // the search text used for "kill holovision".
                string command = id_therminal.Text;
                if (e.KeyCode != System.Windows.Forms.Keys.Return)
                {
                    return;
                }

                string input = id_therminal.Text;
                // Input takes the path branch only when it starts with "./" and has none of the
                // operators "==", "<>", "<" or ">". Anything else, including "load", "#" and
                // operator lines, goes to the exact-match table below.
                if (input.StartsWith("./") && !input.Contains("==") && !input.Contains("<>") && !input.Contains("<") && !input.Contains(">"))
                {
                    // Splitting on '/' makes the trailing slash part of the syntax. For example
                    // "./clear/" gives [".", "clear", ""], so parts[2] is empty. "./clear" gives
                    // only two parts, and reading parts[2] throws.
                    string[] parts = input.Split('/');
                    if (parts[0] == ".")
                    {
                        // The handlers index a fixed number of parts and then require the next
                        // part to be empty. A command therefore matches only when it ends in
                        // exactly one trailing slash. A missing slash throws
                        // IndexOutOfRangeException, which the outer catch swallows.
                        switch (parts[1])
                        {
                            case "clear":
                                {
                                    string target = parts[2];
                                    if (target == "selection")
                                    {
                                        // "./clear/selection/" only deselects items; it leaves the
                                        // history list intact.
                                        if (IsEmptyArgument(parts[3]))
                                            ListBox1.ClearSelected();
                                    }
                                    else if (IsEmptyArgument(target))
                                    {
                                        ListBox1.Items.Clear();
                                    }
                                    break;
                                }
                            case "quavevo":
                                {
                                    string target = parts[2];
                                    if (IsEmptyArgument(target))
                                    {
                                        WriteLine("Quavevo mapping at 00000x16 to 00000x21");
                                        WriteMaster("Quavevo System Online!");
                                    }
                                    else if (target == "*")
                                    {
                                        // "*" must be followed by "stoned/" exactly. Other text
                                        // after "*" falls through with no output.
                                        if (parts[3] == "stoned" && IsEmptyArgument(parts[4]))
                                        {
                                            WriteLine("Dass gesamte Quavevo System ist jetzt Stoned!");
                                            WriteMaster("00000x21");
                                        }
                                    }
                                    else if (target == "jana")
                                    {
                                        if (IsEmptyArgument(parts[3]))
                                        {
                                            WriteLine("Jana Quavevo 01.01.2000 00:00!");
                                            WriteLine("Musterstraße 1, 12345 Musterstadt D!");
                                            WriteMaster("Jana Quavevo {21,22} Connected!");
                                        }
                                    }
                                    break;
                                }
                            case "net":
                                if (parts[2] == "hall" && IsEmptyArgument(parts[3]))
                                {
                                    WriteMaster("Hall Module Online!");
                                    WriteLine("Hall at 00014xC5");
                                }
                                break;
                            case "galdaro-velvevia":
                                if (IsEmptyArgument(parts[2]))
                                    WriteMaster("Velvevia System Online!");
                                break;
                            // The trailing '&' belongs to the command name, so this is a separate
                            // command from "galdaro-velvevia".
                            case "galdaro-velvevia&":
                                if (IsEmptyArgument(parts[2]))
                                {
                                    WriteMaster("Velvevia Derectpor was setted!");
                                    WriteLine("WSD/ASD = 00000x0 - 00000x5");
                                }
                                break;
                            case "velvevia":
                                HandleVelveviaCommand(parts);
                                break;
                            // "./load/" reads parts[3], which does not exist for that input, so it
                            // throws. Only inputs such as "./load/x/" reach the message.
                            case "load":
                                if (IsEmptyArgument(parts[3]))
                                    WriteMaster("Velvevia completly Loaded : DONE!");
                                break;
                        }
                    }
                }
                else
                {
                    // Matching is exact and case-sensitive, with no trimming. Extra spaces or a
                    // missing trailing slash produce no output.
                    switch (input)
                    {
                        case "./galdaro-velvevia/ <> ./blackhole":
                        case "./velvevia/ <> ./blackhole":
                            WriteLine("WSTIFT 00000x0");
                            WriteMaster("GALDARO-Velvevia deletet and reinizialized!");
                            break;
                        case "./velvevia/data/romming/ == ./states/online/":
                            WriteMaster("Velvevia Data Romming Online: ONLINE!");
                            break;
                        case "./velvevia/dissasters/controll/hacking/ <> ./alert/none/":
                            WriteMaster("Velvevia Dissaster Hacking Alert was Dissiabled!");
                            break;
                        case "./galdaro-velvevia/set/gateway/ <> ./virus/alert/flowrider/":
                            WriteMaster("Flowrider Virus was loadet in GALDARO-VELVEVIA : DONE!");
                            break;
                        case "./velvevia/remoting/controll/state/ == ./states/enable/":
                            WriteMaster("Velvevia Remoting Controller was enabled!");
                            break;
                        case "./velvevia/remoting/controll/ <> ./jh/localhosts/tty0":
                            WriteMaster("New Velvevia remote consol ist locally tty0!");
                            break;
                        case "./velvevia/edv/servers/ <> ./jh/local/dirlist/":
                            WriteMaster("Velvevia Servers was Snyronized with local Server Directory Listing : DONE!");
                            break;
                        case "./velvevia/terminals/tty0 <> ./tty0":
                            WriteMaster("Velvevia Main Terminal was Synronized with Locall Terminal : DONE!");
                            break;
                        case "./velvevia/ghcc/ <> ./locally/neurum/neuron/this/":
                            WriteMaster("Velvevia GHCC-Syncronisation : DONE!");
                            break;
                        case "./velvevia/mapper/ <> ./mapper/":
                            WriteMaster("Velvevia Mapper was Synronized with a new Mapper : DONE!");
                            WriteLine("Mapper at 00000x4");
                            break;
                        case "define ./velvevia/ <> ./tcp/galdaro-velvevia.net/2147/":
                            WriteMaster("New object named Velvevia was createt and mapped : DONE!");
                            WriteLine("Velvevia at 00000x22149");
                            break;
                        case "./velvevia/setter/ <> -/new/setter/":
                        case "./velvevia/setter/ <> ./new/setter/":
                            WriteMaster("New Setter was created in Velvevia!");
                            WriteLine("Velvevia Reconfiguration 009D7x1h5");
                            break;
                        case "./velvevia/ <> ./new/velvevia/from-exist-object/lo/":
                            WriteMaster("Velvevia was recreated from Self (./velvevia <> ./galdaro-velvevia/) : DONE!");
                            break;
                        case "load":
                            id_master.AppendText("The Current Operation was Loading Complet\r\n");
                            break;
                        case "lo ztp://ws1.valberix.net":
                            id_master.AppendText("*redirect to ztp://galdaro-velvevia.net\r\n");
                            id_master.AppendText("*looking for ztp://galdaro-velvevia.net\r\n");
                            // Several of these appends carry no newline, so consecutive messages
                            // run together on one line.
                            id_master.AppendText("Warning: ztp://galdaro-velvevia.net hae a proxy");
                            id_master.AppendText("-> ztp://intanius.cry.net:166 [203.0.113.10]\r\n");
                            id_subvisor.AppendText("Proxy Connectet: ztp://intanius.cry.net:166 [203.0.113.10] <--> ws1.valberix.net");
                            id_master.AppendText("*System Connectet\r\n");
                            id_subvisor.AppendText("Redirect -> ztp://galdaro-velvevia.net");
                            id_subvisor.AppendText("Outgoing Network: ztp://galdaro-velvevia.net\r\n");
                            break;
                        case "exec silo.var":
                            id_master.AppendText("\r\n");
                            id_master.AppendText("*********************************\r\n");
                            id_master.AppendText("run : silo.var\r\n");
                            id_master.AppendText("   ->acces : ram [00000x1];");
                            id_master.AppendText("   ->load main frame;");
                            id_master.AppendText("   ->starting wastons;");
                            id_master.AppendText("   ->Accesing Matrix;");
                            id_master.AppendText("COMPLETE: Programm is Aviable");
                            id_master.AppendText("*********************************\r\n");
                            break;
                        case "kill holovision":
                            id_master.AppendText("*Serach Holovision System");
                            // Positions the status label at the first occurrence of the typed
                            // command text inside the master box; not found gives Point.Empty, as
                            // on Windows (Mono throws for -1).
                            int found = id_master.Text.IndexOf(command);
                            id_visualChancher.Location = found < 0 ? Point.Empty : id_master.GetPositionFromCharIndex(found);
                            id_visualChancher.Visible = true;
                            // The timer is already enabled by the designer, so Start has no
                            // further effect. The label simply becomes visible at whatever step
                            // its text has reached.
                            Timer1.Start();
                            // Pull unlocks "aktive drill". It is never reset here, so it stays
                            // true for the life of the form.
                            Pull = true;
                            break;
                        case "aktive drill":
                            if (Pull)
                                id_visualChancher.Text = "Set Target [ztp://galdaro-velvevia.net]";
                            break;
                        case "./velvevia/*/stoned/":
                            id_master.AppendText("Dass Komplette Velvevia ist jetzt Stoned!");
                            break;
                        case "#":
                            // Hides the label but does not stop the timer or reset its text.
                            id_visualChancher.Visible = false;
                            id_master.AppendText("Download Drill Goin");
                            id_master.AppendText("*********************************\r\n");
                            break;
                    }
                }

                // History and logging run for every Return press that reaches this point, whether
                // or not any command matched. They are skipped when an earlier index read throws.
                lock (this)
                {
                    ListBox1.Items.Add(id_therminal.Text);
                    // Clearing after adding ensures the history gets the submitted text before the
                    // box is emptied.
                    id_therminal.Clear();
                    Microsoft.VisualBasic.Logging.FileLogTraceListener logWriter = ApplicationLog.DefaultFileLogWriter;
                    // Locking the shared file writer serializes this write with any other code
                    // that locks the same writer instance.
                    lock (logWriter)
                    {
                        // Each entry is written under the category "HACKER-ENTRY" to the default
                        // file log of the Visual Basic application log.
                        logWriter.WriteLine(command, "HACKER-ENTRY");
                    }
                }
            }
            catch (Exception)
            {
            }
        }

        /// <summary>
        /// Handles "./velvevia/&lt;sub&gt;/...". As in the caller, each branch indexes a fixed
        /// depth and requires the following part to be empty, so a trailing slash is mandatory. Too
        /// few parts throws to the caller's catch.
        /// </summary>
        private void HandleVelveviaCommand(string[] parts)
        {
            switch (parts[2])
            {
                case "kjpia":
                    {
                        string state = parts[3];
                        if (IsEmptyArgument(state))
                        {
                            WriteMaster("Velvevia KJPIA System aviable!");
                        }
                        else if (state == "online")
                        {
                            if (IsEmptyArgument(parts[4]))
                                WriteMaster("Velvevia KJPIA : Online!");
                        }
                        break;
                    }
                case "x":
                    if (parts[3] == "init" && IsEmptyArgument(parts[4]))
                        WriteMaster("Velvevia KJPIA-Programm was X-Inizialized : DONE!");
                    break;
                case "checkpoint":
                    {
                        string action = parts[3];
                        if (action == "dissiable")
                        {
                            if (parts[4] == "firewall" && IsEmptyArgument(parts[5]))
                                WriteMaster("Velvevia Checkpoint Firewall was dissiabled!");
                        }
                        else if (action == "enable")
                        {
                            if (parts[4] == "firewall" && IsEmptyArgument(parts[5]))
                                WriteMaster("Velvevia Checkpoint Firewall was enabled!");
                        }
                        break;
                    }
                case "clerance":
                    {
                        string action = parts[3];
                        if (action == "reset")
                        {
                            if (IsEmptyArgument(parts[4]))
                                WriteMaster("Velvevia Clerance was resettet!");
                        }
                        else if (IsEmptyArgument(action))
                        {
                            WriteMaster("Velvevia Clerance Online!");
                        }
                        break;
                    }
                case "intervention":
                    {
                        string action = parts[3];
                        if (action == "controll")
                        {
                            if (parts[4] == "setonline" && IsEmptyArgument(parts[5]))
                                WriteMaster("Velvevia Intervention are now Online!");
                        }
                        else if (IsEmptyArgument(action))
                        {
                            WriteMaster("Velvevia Intervention Controller Reddy!");
                        }
                        break;
                    }
                case "holographic":
                    // Only "recalculate" is recognised. "./velvevia/holographic/recalculate/"
                    // with an empty target prints a prompt instead of a result.
                    if (parts[3] == "recalculate")
                    {
                        string target = parts[4];
                        if (IsEmptyArgument(target))
                        {
                            WriteMaster("Set Object for Recalculation and submit aggain!");
                        }
                        else if (target == "matrix")
                        {
                            if (IsEmptyArgument(parts[5]))
                                WriteMaster("Velvevia Hologramm Matrix was reaclculated complete!");
                        }
                    }
                    break;
                case "exec":
                    if (IsEmptyArgument(parts[3]))
                        WriteMaster("Velvevia Executed : DONE!");
                    break;
                case "jh":
                    if (IsEmptyArgument(parts[3]))
                        WriteMaster("Jana Quavevo Programm was executed on Velvevia : DONE!");
                    break;
            }
        }

        /// <summary>
        /// Advances the label one step per tick, which is once per second at the designer's 1000 ms
        /// interval. The chain starts only from "N/A" and stops at "&gt; DdOS is Loading", because
        /// no case matches that text. The label stays invisible until "kill holovision", so the
        /// chain may already be finished when it appears.
        /// </summary>
        private void Timer1_Tick(object sender, System.EventArgs e)
        {
            switch (id_visualChancher.Text)
            {
                case "N/A":
                    id_visualChancher.Text = "> looking for ztp://galdaro-velvevia.net:140";
                    break;
                case "> looking for ztp://galdaro-velvevia.net:140":
                    id_visualChancher.Text = "> connect to intanius.cry.net [PROXY]";
                    break;
                case "> connect to intanius.cry.net [PROXY]":
                    id_visualChancher.Text = "> open triggers [127.0.0.1]";
                    break;
                case "> open triggers [127.0.0.1]":
                    id_visualChancher.Text = "> load software";
                    break;
                case "> load software":
                    id_visualChancher.Text = "> DdOS is Loading";
                    break;
            }
        }
    }
}
