namespace Quavevo.Valrebex.UI {
    public partial class ValrebexQuavevoCX1Main {
        protected Quavevo.Valrebex.UI.QuavevoController Controller;
        protected Quavevo.Valrebex.UI.BeldatixBeldatixTriggeredUpdate
            ValrebexQuavevoFlashbackTrigger;

        [global::System.Runtime.CompilerServices.MethodImpl(
            global::System.Runtime.CompilerServices.MethodImplOptions
                   .NoInlining
            | global::System.Runtime.CompilerServices
                             .MethodImplOptions.NoOptimization)]
        public ValrebexQuavevoCX1Main() {
            base.Load += this.ValrebexQuavevoCX1Main_Load;
            __ENCAddToList(this);
            this.Controller = new Quavevo.Valrebex.UI.QuavevoController(
                Quavevo.Valrebex.UI.My.MyProject.Application.Info
                        .DirectoryPath);
            this.ValrebexQuavevoFlashbackTrigger = new
                Quavevo.Valrebex.UI.BeldatixBeldatixTriggeredUpdate();
            this.InitializeComponent();
        }

        [global::System.Diagnostics.DebuggerNonUserCode]
        private static void __ENCAddToList(object value) {
            global::System.Collections.Generic.List<
                global::System.WeakReference> list = __ENCList;
            lock (list) {
                if (__ENCList.Count == __ENCList.Capacity) {
                    int num = 0;
                    int num2 = __ENCList.Count - 1;
                    int num3 = num;
                    while (num3 <= num2) {
                        global::System.WeakReference wr = __ENCList[num3];
                        if (wr.IsAlive) {
                            if (num3 != num) __ENCList[num] = __ENCList[num3];
                            num = num + 1;
                        }

                        num3 = num3 + 1;
                    }

                    __ENCList.RemoveRange(num, __ENCList.Count - num);
                    __ENCList.Capacity = __ENCList.Count;
                }

                __ENCList.Add(
                    new global::System.WeakReference(
                        global::System.Runtime.CompilerServices
                                 .RuntimeHelpers.GetObjectValue(value)));
            }
        }

        [global::System.Diagnostics.DebuggerNonUserCode]
        protected override void Dispose(bool disposing) {
            try {
                if (disposing && this.components != null) {
                    this.components.Dispose();
                }
            }
            finally {
                base.Dispose(disposing);
            }
        }

        internal virtual global::System.Windows.Forms.TabControl TabControl1 {
            [global::System.Diagnostics.DebuggerNonUserCode]
            get { return this._TabControl1; }
            [global::System.Diagnostics.DebuggerNonUserCode]
            [global::System.Runtime.CompilerServices.MethodImpl(
                global::System.Runtime.CompilerServices.MethodImplOptions
                       .Synchronized)]
            set {
                global::System.EventHandler value2 =
                    this.TabControl1_SelectedIndexChanged;
                if (this._TabControl1 != null) {
                    this._TabControl1.SelectedIndexChanged -= value2;
                }

                this._TabControl1 = value;
                if (this._TabControl1 != null) {
                    this._TabControl1.SelectedIndexChanged += value2;
                }
            }
        }

        internal virtual global::System.Windows.Forms.TabPage TabPage1 {
            [global::System.Diagnostics.DebuggerNonUserCode]
            get { return this._TabPage1; }
            [global::System.Diagnostics.DebuggerNonUserCode]
            [global::System.Runtime.CompilerServices.MethodImpl(
                global::System.Runtime.CompilerServices.MethodImplOptions
                       .Synchronized)]
            set {
                global::System.EventHandler value2 =
                    this.TabPage1_Click;
                if (this._TabPage1 != null) this._TabPage1.Click -= value2;
                this._TabPage1 = value;
                if (this._TabPage1 != null) this._TabPage1.Click += value2;
            }
        }

        internal virtual global::System.Windows.Forms.Panel Panel2 {
            [global::System.Diagnostics.DebuggerNonUserCode]
            get { return this._Panel2; }
            [global::System.Diagnostics.DebuggerNonUserCode]
            [global::System.Runtime.CompilerServices.MethodImpl(
                global::System.Runtime.CompilerServices.MethodImplOptions
                       .Synchronized)]
            set {
                global::System.Windows.Forms.PaintEventHandler value2 = this
                    .Panel2_Paint;
                if (this._Panel2 != null) this._Panel2.Paint -= value2;
                this._Panel2 = value;
                if (this._Panel2 != null) this._Panel2.Paint += value2;
            }
        }

        internal virtual global::System.Windows.Forms.Button Button6 {
            [global::System.Diagnostics.DebuggerNonUserCode]
            get { return this._Button6; }
            [global::System.Diagnostics.DebuggerNonUserCode]
            [global::System.Runtime.CompilerServices.MethodImpl(
                global::System.Runtime.CompilerServices.MethodImplOptions
                       .Synchronized)]
            set {
                global::System.EventHandler value2 = this.Button6_Click;
                if (this._Button6 != null) this._Button6.Click -= value2;
                this._Button6 = value;
                if (this._Button6 != null) this._Button6.Click += value2;
            }
        }

        internal virtual global::System.Windows.Forms.Button Button5 {
            [global::System.Diagnostics.DebuggerNonUserCode]
            get { return this._Button5; }
            [global::System.Diagnostics.DebuggerNonUserCode]
            [global::System.Runtime.CompilerServices.MethodImpl(
                global::System.Runtime.CompilerServices.MethodImplOptions
                       .Synchronized)]
            set {
                global::System.EventHandler value2 = this.Button5_Click;
                if (this._Button5 != null) this._Button5.Click -= value2;
                this._Button5 = value;
                if (this._Button5 != null) this._Button5.Click += value2;
            }
        }

        internal virtual global::System.Windows.Forms.Button Button4 {
            [global::System.Diagnostics.DebuggerNonUserCode]
            get { return this._Button4; }
            [global::System.Diagnostics.DebuggerNonUserCode]
            [global::System.Runtime.CompilerServices.MethodImpl(
                global::System.Runtime.CompilerServices.MethodImplOptions
                       .Synchronized)]
            set {
                global::System.EventHandler value2 = this.Button4_Click;
                if (this._Button4 != null) this._Button4.Click -= value2;
                this._Button4 = value;
                if (this._Button4 != null) this._Button4.Click += value2;
            }
        }

        internal virtual global::System.Windows.Forms.Button Button3 {
            [global::System.Diagnostics.DebuggerNonUserCode]
            get { return this._Button3; }
            [global::System.Diagnostics.DebuggerNonUserCode]
            [global::System.Runtime.CompilerServices.MethodImpl(
                global::System.Runtime.CompilerServices.MethodImplOptions
                       .Synchronized)]
            set {
                global::System.EventHandler value2 = this.Button3_Click;
                if (this._Button3 != null) this._Button3.Click -= value2;
                this._Button3 = value;
                if (this._Button3 != null) this._Button3.Click += value2;
            }
        }

        internal virtual global::System.Windows.Forms.Button Button2 {
            [global::System.Diagnostics.DebuggerNonUserCode]
            get { return this._Button2; }
            [global::System.Diagnostics.DebuggerNonUserCode]
            [global::System.Runtime.CompilerServices.MethodImpl(
                global::System.Runtime.CompilerServices.MethodImplOptions
                       .Synchronized)]
            set {
                global::System.EventHandler value2 = this.Button2_Click;
                if (this._Button2 != null) this._Button2.Click -= value2;
                this._Button2 = value;
                if (this._Button2 != null) this._Button2.Click += value2;
            }
        }

        internal virtual global::System.Windows.Forms.Button Button1 {
            [global::System.Diagnostics.DebuggerNonUserCode]
            get { return this._Button1; }
            [global::System.Diagnostics.DebuggerNonUserCode]
            [global::System.Runtime.CompilerServices.MethodImpl(
                global::System.Runtime.CompilerServices.MethodImplOptions
                       .Synchronized)]
            set {
                global::System.EventHandler value2 = this.Button1_Click;
                if (this._Button1 != null) this._Button1.Click -= value2;
                this._Button1 = value;
                if (this._Button1 != null) this._Button1.Click += value2;
            }
        }

        internal virtual global::System.Windows.Forms.Panel Panel1 {
            [global::System.Diagnostics.DebuggerNonUserCode]
            get { return this._Panel1; }
            [global::System.Diagnostics.DebuggerNonUserCode]
            [global::System.Runtime.CompilerServices.MethodImpl(
                global::System.Runtime.CompilerServices.MethodImplOptions
                       .Synchronized)]
            set {
                global::System.Windows.Forms.PaintEventHandler value2 = this
                    .Panel1_Paint;
                if (this._Panel1 != null) this._Panel1.Paint -= value2;
                this._Panel1 = value;
                if (this._Panel1 != null) this._Panel1.Paint += value2;
            }
        }

        internal virtual global::System.Windows.Forms.TabPage TabPage2 {
            [global::System.Diagnostics.DebuggerNonUserCode]
            get { return this._TabPage2; }
            [global::System.Diagnostics.DebuggerNonUserCode]
            [global::System.Runtime.CompilerServices.MethodImpl(
                global::System.Runtime.CompilerServices.MethodImplOptions
                       .Synchronized)]
            set {
                global::System.EventHandler value2 =
                    this.TabPage2_Click;
                if (this._TabPage2 != null) this._TabPage2.Click -= value2;
                this._TabPage2 = value;
                if (this._TabPage2 != null) this._TabPage2.Click += value2;
            }
        }

        internal virtual
            global::Microsoft.VisualBasic.PowerPacks.ShapeContainer
                ShapeContainer1 {
            [global::System.Diagnostics.DebuggerNonUserCode]
            get { return this._ShapeContainer1; }
            [global::System.Diagnostics.DebuggerNonUserCode]
            [global::System.Runtime.CompilerServices.MethodImpl(
                global::System.Runtime.CompilerServices.MethodImplOptions
                       .Synchronized)]
            set { this._ShapeContainer1 = value; }
        }

        internal virtual global::Microsoft.VisualBasic.PowerPacks.LineShape
                LineShape5 {
            [global::System.Diagnostics.DebuggerNonUserCode]
            get { return this._LineShape5; }
            [global::System.Diagnostics.DebuggerNonUserCode]
            [global::System.Runtime.CompilerServices.MethodImpl(
                global::System.Runtime.CompilerServices.MethodImplOptions
                       .Synchronized)]
            set { this._LineShape5 = value; }
        }

        internal virtual global::Microsoft.VisualBasic.PowerPacks.LineShape
                LineShape4 {
            [global::System.Diagnostics.DebuggerNonUserCode]
            get { return this._LineShape4; }
            [global::System.Diagnostics.DebuggerNonUserCode]
            [global::System.Runtime.CompilerServices.MethodImpl(
                global::System.Runtime.CompilerServices.MethodImplOptions
                       .Synchronized)]
            set { this._LineShape4 = value; }
        }

        internal virtual global::Microsoft.VisualBasic.PowerPacks.LineShape
                LineShape3 {
            [global::System.Diagnostics.DebuggerNonUserCode]
            get { return this._LineShape3; }
            [global::System.Diagnostics.DebuggerNonUserCode]
            [global::System.Runtime.CompilerServices.MethodImpl(
                global::System.Runtime.CompilerServices.MethodImplOptions
                       .Synchronized)]
            set { this._LineShape3 = value; }
        }

        internal virtual global::Microsoft.VisualBasic.PowerPacks.LineShape
                LineShape2 {
            [global::System.Diagnostics.DebuggerNonUserCode]
            get { return this._LineShape2; }
            [global::System.Diagnostics.DebuggerNonUserCode]
            [global::System.Runtime.CompilerServices.MethodImpl(
                global::System.Runtime.CompilerServices.MethodImplOptions
                       .Synchronized)]
            set { this._LineShape2 = value; }
        }

        internal virtual global::Microsoft.VisualBasic.PowerPacks.LineShape
                LineShape1 {
            [global::System.Diagnostics.DebuggerNonUserCode]
            get { return this._LineShape1; }
            [global::System.Diagnostics.DebuggerNonUserCode]
            [global::System.Runtime.CompilerServices.MethodImpl(
                global::System.Runtime.CompilerServices.MethodImplOptions
                       .Synchronized)]
            set { this._LineShape1 = value; }
        }

        internal virtual global::System.Windows.Forms.Label Label1 {
            [global::System.Diagnostics.DebuggerNonUserCode]
            get { return this._Label1; }
            [global::System.Diagnostics.DebuggerNonUserCode]
            [global::System.Runtime.CompilerServices.MethodImpl(
                global::System.Runtime.CompilerServices.MethodImplOptions
                       .Synchronized)]
            set {
                global::System.EventHandler value2 = this.Label1_Click;
                if (this._Label1 != null) this._Label1.Click -= value2;
                this._Label1 = value;
                if (this._Label1 != null) this._Label1.Click += value2;
            }
        }

        internal virtual global::System.Windows.Forms.Button Button10 {
            [global::System.Diagnostics.DebuggerNonUserCode]
            get { return this._Button10; }
            [global::System.Diagnostics.DebuggerNonUserCode]
            [global::System.Runtime.CompilerServices.MethodImpl(
                global::System.Runtime.CompilerServices.MethodImplOptions
                       .Synchronized)]
            set {
                global::System.EventHandler value2 = this.Button10_Click;
                if (this._Button10 != null) this._Button10.Click -= value2;
                this._Button10 = value;
                if (this._Button10 != null) this._Button10.Click += value2;
            }
        }

        internal virtual global::System.Windows.Forms.Button Button9 {
            [global::System.Diagnostics.DebuggerNonUserCode]
            get { return this._Button9; }
            [global::System.Diagnostics.DebuggerNonUserCode]
            [global::System.Runtime.CompilerServices.MethodImpl(
                global::System.Runtime.CompilerServices.MethodImplOptions
                       .Synchronized)]
            set {
                global::System.EventHandler value2 = this.Button9_Click;
                if (this._Button9 != null) this._Button9.Click -= value2;
                this._Button9 = value;
                if (this._Button9 != null) this._Button9.Click += value2;
            }
        }

        internal virtual global::System.Windows.Forms.Button Button8 {
            [global::System.Diagnostics.DebuggerNonUserCode]
            get { return this._Button8; }
            [global::System.Diagnostics.DebuggerNonUserCode]
            [global::System.Runtime.CompilerServices.MethodImpl(
                global::System.Runtime.CompilerServices.MethodImplOptions
                       .Synchronized)]
            set {
                global::System.EventHandler value2 = this.Button8_Click;
                if (this._Button8 != null) this._Button8.Click -= value2;
                this._Button8 = value;
                if (this._Button8 != null) this._Button8.Click += value2;
            }
        }

        internal virtual global::System.Windows.Forms.Button Button7 {
            [global::System.Diagnostics.DebuggerNonUserCode]
            get { return this._Button7; }
            [global::System.Diagnostics.DebuggerNonUserCode]
            [global::System.Runtime.CompilerServices.MethodImpl(
                global::System.Runtime.CompilerServices.MethodImplOptions
                       .Synchronized)]
            set {
                global::System.EventHandler value2 = this.Button7_Click;
                if (this._Button7 != null) this._Button7.Click -= value2;
                this._Button7 = value;
                if (this._Button7 != null) this._Button7.Click += value2;
            }
        }

        internal virtual global::System.Windows.Forms.TabControl TabControl2 {
            [global::System.Diagnostics.DebuggerNonUserCode]
            get { return this._TabControl2; }
            [global::System.Diagnostics.DebuggerNonUserCode]
            [global::System.Runtime.CompilerServices.MethodImpl(
                global::System.Runtime.CompilerServices.MethodImplOptions
                       .Synchronized)]
            set {
                global::System.EventHandler value2 =
                    this.TabControl2_SelectedIndexChanged;
                if (this._TabControl2 != null) {
                    this._TabControl2.SelectedIndexChanged -= value2;
                }

                this._TabControl2 = value;
                if (this._TabControl2 != null) {
                    this._TabControl2.SelectedIndexChanged += value2;
                }
            }
        }

        internal virtual global::System.Windows.Forms.TabPage TabPage3 {
            [global::System.Diagnostics.DebuggerNonUserCode]
            get { return this._TabPage3; }
            [global::System.Diagnostics.DebuggerNonUserCode]
            [global::System.Runtime.CompilerServices.MethodImpl(
                global::System.Runtime.CompilerServices.MethodImplOptions
                       .Synchronized)]
            set {
                global::System.EventHandler value2 =
                    this.TabPage3_Click;
                if (this._TabPage3 != null) this._TabPage3.Click -= value2;
                this._TabPage3 = value;
                if (this._TabPage3 != null) this._TabPage3.Click += value2;
            }
        }

        internal virtual global::System.Windows.Forms.GroupBox GroupBox1 {
            [global::System.Diagnostics.DebuggerNonUserCode]
            get { return this._GroupBox1; }
            [global::System.Diagnostics.DebuggerNonUserCode]
            [global::System.Runtime.CompilerServices.MethodImpl(
                global::System.Runtime.CompilerServices.MethodImplOptions
                       .Synchronized)]
            set {
                global::System.EventHandler value2 =
                    this.GroupBox1_Enter;
                if (this._GroupBox1 != null) this._GroupBox1.Enter -= value2;
                this._GroupBox1 = value;
                if (this._GroupBox1 != null) this._GroupBox1.Enter += value2;
            }
        }

        internal virtual global::System.Windows.Forms.Label Label2 {
            [global::System.Diagnostics.DebuggerNonUserCode]
            get { return this._Label2; }
            [global::System.Diagnostics.DebuggerNonUserCode]
            [global::System.Runtime.CompilerServices.MethodImpl(
                global::System.Runtime.CompilerServices.MethodImplOptions
                       .Synchronized)]
            set {
                global::System.EventHandler value2 = this.Label2_Click;
                if (this._Label2 != null) this._Label2.Click -= value2;
                this._Label2 = value;
                if (this._Label2 != null) this._Label2.Click += value2;
            }
        }

        internal virtual global::System.Windows.Forms.TrackBar TrackBar3 {
            [global::System.Diagnostics.DebuggerNonUserCode]
            get { return this._TrackBar3; }
            [global::System.Diagnostics.DebuggerNonUserCode]
            [global::System.Runtime.CompilerServices.MethodImpl(
                global::System.Runtime.CompilerServices.MethodImplOptions
                       .Synchronized)]
            set {
                global::System.EventHandler value2 =
                    this.TrackBar3_Scroll;
                if (this._TrackBar3 != null) this._TrackBar3.Scroll -= value2;
                this._TrackBar3 = value;
                if (this._TrackBar3 != null) this._TrackBar3.Scroll += value2;
            }
        }

        internal virtual global::System.Windows.Forms.TrackBar TrackBar2 {
            [global::System.Diagnostics.DebuggerNonUserCode]
            get { return this._TrackBar2; }
            [global::System.Diagnostics.DebuggerNonUserCode]
            [global::System.Runtime.CompilerServices.MethodImpl(
                global::System.Runtime.CompilerServices.MethodImplOptions
                       .Synchronized)]
            set {
                global::System.EventHandler value2 =
                    this.TrackBar2_Scroll;
                if (this._TrackBar2 != null) this._TrackBar2.Scroll -= value2;
                this._TrackBar2 = value;
                if (this._TrackBar2 != null) this._TrackBar2.Scroll += value2;
            }
        }

        internal virtual global::System.Windows.Forms.TrackBar TrackBar1 {
            [global::System.Diagnostics.DebuggerNonUserCode]
            get { return this._TrackBar1; }
            [global::System.Diagnostics.DebuggerNonUserCode]
            [global::System.Runtime.CompilerServices.MethodImpl(
                global::System.Runtime.CompilerServices.MethodImplOptions
                       .Synchronized)]
            set {
                global::System.EventHandler value2 =
                    this.TrackBar1_Scroll;
                if (this._TrackBar1 != null) this._TrackBar1.Scroll -= value2;
                this._TrackBar1 = value;
                if (this._TrackBar1 != null) this._TrackBar1.Scroll += value2;
            }
        }

        internal virtual global::System.Windows.Forms.TabPage TabPage4 {
            [global::System.Diagnostics.DebuggerNonUserCode]
            get { return this._TabPage4; }
            [global::System.Diagnostics.DebuggerNonUserCode]
            [global::System.Runtime.CompilerServices.MethodImpl(
                global::System.Runtime.CompilerServices.MethodImplOptions
                       .Synchronized)]
            set {
                global::System.EventHandler value2 =
                    this.TabPage4_Click;
                if (this._TabPage4 != null) this._TabPage4.Click -= value2;
                this._TabPage4 = value;
                if (this._TabPage4 != null) this._TabPage4.Click += value2;
            }
        }

        internal virtual global::System.Windows.Forms.ToolStrip ToolStrip1 {
            [global::System.Diagnostics.DebuggerNonUserCode]
            get { return this._ToolStrip1; }
            [global::System.Diagnostics.DebuggerNonUserCode]
            [global::System.Runtime.CompilerServices.MethodImpl(
                global::System.Runtime.CompilerServices.MethodImplOptions
                       .Synchronized)]
            set {
                global::System.Windows.Forms.ToolStripItemClickedEventHandler
                    value2 = this.ToolStrip1_ItemClicked;
                if (this._ToolStrip1 != null) {
                    this._ToolStrip1.ItemClicked -= value2;
                }
                this._ToolStrip1 = value;
                if (this._ToolStrip1 != null) {
                    this._ToolStrip1.ItemClicked += value2;
                }
            }
        }

        internal virtual global::System.Windows.Forms.Label Label4 {
            [global::System.Diagnostics.DebuggerNonUserCode]
            get { return this._Label4; }
            [global::System.Diagnostics.DebuggerNonUserCode]
            [global::System.Runtime.CompilerServices.MethodImpl(
                global::System.Runtime.CompilerServices.MethodImplOptions
                       .Synchronized)]
            set {
                global::System.EventHandler value2 = this.Label4_Click;
                if (this._Label4 != null) this._Label4.Click -= value2;
                this._Label4 = value;
                if (this._Label4 != null) this._Label4.Click += value2;
            }
        }

        internal virtual global::System.Windows.Forms.Label Label3 {
            [global::System.Diagnostics.DebuggerNonUserCode]
            get { return this._Label3; }
            [global::System.Diagnostics.DebuggerNonUserCode]
            [global::System.Runtime.CompilerServices.MethodImpl(
                global::System.Runtime.CompilerServices.MethodImplOptions
                       .Synchronized)]
            set {
                global::System.EventHandler value2 = this.Label3_Click;
                if (this._Label3 != null) this._Label3.Click -= value2;
                this._Label3 = value;
                if (this._Label3 != null) this._Label3.Click += value2;
            }
        }

        internal virtual
            global::System.Windows.Forms.ToolStripButton ToolStripButton1 {
            [global::System.Diagnostics.DebuggerNonUserCode]
            get { return this._ToolStripButton1; }
            [global::System.Diagnostics.DebuggerNonUserCode]
            [global::System.Runtime.CompilerServices.MethodImpl(
                global::System.Runtime.CompilerServices.MethodImplOptions
                       .Synchronized)]
            set {
                global::System.EventHandler value2 =
                    this.ToolStripButton1_Click;
                if (this._ToolStripButton1 != null) {
                    this._ToolStripButton1.Click -= value2;
                }

                this._ToolStripButton1 = value;
                if (this._ToolStripButton1 != null) {
                    this._ToolStripButton1.Click += value2;
                }
            }
        }

        internal virtual
            global::System.Windows.Forms.ToolStripButton ToolStripButton2 {
            [global::System.Diagnostics.DebuggerNonUserCode]
            get { return this._ToolStripButton2; }
            [global::System.Diagnostics.DebuggerNonUserCode]
            [global::System.Runtime.CompilerServices.MethodImpl(
                global::System.Runtime.CompilerServices.MethodImplOptions
                       .Synchronized)]
            set {
                global::System.EventHandler value2 =
                    this.ToolStripButton2_Click;
                if (this._ToolStripButton2 != null) {
                    this._ToolStripButton2.Click -= value2;
                }

                this._ToolStripButton2 = value;
                if (this._ToolStripButton2 != null) {
                    this._ToolStripButton2.Click += value2;
                }
            }
        }

        internal virtual
            global::System.Windows.Forms.ToolStripButton ToolStripButton3 {
            [global::System.Diagnostics.DebuggerNonUserCode]
            get { return this._ToolStripButton3; }
            [global::System.Diagnostics.DebuggerNonUserCode]
            [global::System.Runtime.CompilerServices.MethodImpl(
                global::System.Runtime.CompilerServices.MethodImplOptions
                       .Synchronized)]
            set {
                global::System.EventHandler value2 =
                    this.ToolStripButton3_Click;
                if (this._ToolStripButton3 != null) {
                    this._ToolStripButton3.Click -= value2;
                }

                this._ToolStripButton3 = value;
                if (this._ToolStripButton3 != null) {
                    this._ToolStripButton3.Click += value2;
                }
            }
        }

        internal virtual global::System.Windows.Forms.TabPage TabPage5 {
            [global::System.Diagnostics.DebuggerNonUserCode]
            get { return this._TabPage5; }
            [global::System.Diagnostics.DebuggerNonUserCode]
            [global::System.Runtime.CompilerServices.MethodImpl(
                global::System.Runtime.CompilerServices.MethodImplOptions
                       .Synchronized)]
            set {
                global::System.EventHandler value2 =
                    this.TabPage5_Click;
                if (this._TabPage5 != null) this._TabPage5.Click -= value2;
                this._TabPage5 = value;
                if (this._TabPage5 != null) this._TabPage5.Click += value2;
            }
        }

        internal virtual global::System.Windows.Forms.Button Button16 {
            [global::System.Diagnostics.DebuggerNonUserCode]
            get { return this._Button16; }
            [global::System.Diagnostics.DebuggerNonUserCode]
            [global::System.Runtime.CompilerServices.MethodImpl(
                global::System.Runtime.CompilerServices.MethodImplOptions
                       .Synchronized)]
            set {
                global::System.EventHandler value2 = this.Button16_Click;
                if (this._Button16 != null) this._Button16.Click -= value2;
                this._Button16 = value;
                if (this._Button16 != null) this._Button16.Click += value2;
            }
        }

        internal virtual global::System.Windows.Forms.Button Button15 {
            [global::System.Diagnostics.DebuggerNonUserCode]
            get { return this._Button15; }
            [global::System.Diagnostics.DebuggerNonUserCode]
            [global::System.Runtime.CompilerServices.MethodImpl(
                global::System.Runtime.CompilerServices.MethodImplOptions
                       .Synchronized)]
            set {
                global::System.EventHandler value2 = this.Button15_Click;
                if (this._Button15 != null) this._Button15.Click -= value2;
                this._Button15 = value;
                if (this._Button15 != null) this._Button15.Click += value2;
            }
        }

        internal virtual global::System.Windows.Forms.Button Button14 {
            [global::System.Diagnostics.DebuggerNonUserCode]
            get { return this._Button14; }
            [global::System.Diagnostics.DebuggerNonUserCode]
            [global::System.Runtime.CompilerServices.MethodImpl(
                global::System.Runtime.CompilerServices.MethodImplOptions
                       .Synchronized)]
            set {
                global::System.EventHandler value2 = this.Button14_Click;
                if (this._Button14 != null) this._Button14.Click -= value2;
                this._Button14 = value;
                if (this._Button14 != null) this._Button14.Click += value2;
            }
        }

        internal virtual global::System.Windows.Forms.Button Button13 {
            [global::System.Diagnostics.DebuggerNonUserCode]
            get { return this._Button13; }
            [global::System.Diagnostics.DebuggerNonUserCode]
            [global::System.Runtime.CompilerServices.MethodImpl(
                global::System.Runtime.CompilerServices.MethodImplOptions
                       .Synchronized)]
            set {
                global::System.EventHandler value2 = this.Button13_Click;
                if (this._Button13 != null) this._Button13.Click -= value2;
                this._Button13 = value;
                if (this._Button13 != null) this._Button13.Click += value2;
            }
        }

        internal virtual global::System.Windows.Forms.Button Button12 {
            [global::System.Diagnostics.DebuggerNonUserCode]
            get { return this._Button12; }
            [global::System.Diagnostics.DebuggerNonUserCode]
            [global::System.Runtime.CompilerServices.MethodImpl(
                global::System.Runtime.CompilerServices.MethodImplOptions
                       .Synchronized)]
            set {
                global::System.EventHandler value2 = this.Button12_Click;
                if (this._Button12 != null) this._Button12.Click -= value2;
                this._Button12 = value;
                if (this._Button12 != null) this._Button12.Click += value2;
            }
        }

        internal virtual global::System.Windows.Forms.Button Button11 {
            [global::System.Diagnostics.DebuggerNonUserCode]
            get { return this._Button11; }
            [global::System.Diagnostics.DebuggerNonUserCode]
            [global::System.Runtime.CompilerServices.MethodImpl(
                global::System.Runtime.CompilerServices.MethodImplOptions
                       .Synchronized)]
            set {
                global::System.EventHandler value2 = this.Button11_Click;
                if (this._Button11 != null) this._Button11.Click -= value2;
                this._Button11 = value;
                if (this._Button11 != null) this._Button11.Click += value2;
            }
        }

        internal virtual
            global::Microsoft.VisualBasic.PowerPacks.ShapeContainer
                ShapeContainer2 {
            [global::System.Diagnostics.DebuggerNonUserCode]
            get { return this._ShapeContainer2; }
            [global::System.Diagnostics.DebuggerNonUserCode]
            [global::System.Runtime.CompilerServices.MethodImpl(
                global::System.Runtime.CompilerServices.MethodImplOptions
                       .Synchronized)]
            set { this._ShapeContainer2 = value; }
        }

        internal virtual global::Microsoft.VisualBasic.PowerPacks.LineShape
                LineShape6 {
            [global::System.Diagnostics.DebuggerNonUserCode]
            get { return this._LineShape6; }
            [global::System.Diagnostics.DebuggerNonUserCode]
            [global::System.Runtime.CompilerServices.MethodImpl(
                global::System.Runtime.CompilerServices.MethodImplOptions
                       .Synchronized)]
            set { this._LineShape6 = value; }
        }

        internal virtual global::Microsoft.VisualBasic.PowerPacks.LineShape
                LineShape10 {
            [global::System.Diagnostics.DebuggerNonUserCode]
            get { return this._LineShape10; }
            [global::System.Diagnostics.DebuggerNonUserCode]
            [global::System.Runtime.CompilerServices.MethodImpl(
                global::System.Runtime.CompilerServices.MethodImplOptions
                       .Synchronized)]
            set { this._LineShape10 = value; }
        }

        internal virtual global::Microsoft.VisualBasic.PowerPacks.LineShape
                LineShape9 {
            [global::System.Diagnostics.DebuggerNonUserCode]
            get { return this._LineShape9; }
            [global::System.Diagnostics.DebuggerNonUserCode]
            [global::System.Runtime.CompilerServices.MethodImpl(
                global::System.Runtime.CompilerServices.MethodImplOptions
                       .Synchronized)]
            set { this._LineShape9 = value; }
        }

        internal virtual global::Microsoft.VisualBasic.PowerPacks.LineShape
                LineShape8 {
            [global::System.Diagnostics.DebuggerNonUserCode]
            get { return this._LineShape8; }
            [global::System.Diagnostics.DebuggerNonUserCode]
            [global::System.Runtime.CompilerServices.MethodImpl(
                global::System.Runtime.CompilerServices.MethodImplOptions
                       .Synchronized)]
            set { this._LineShape8 = value; }
        }

        internal virtual global::Microsoft.VisualBasic.PowerPacks.LineShape
                LineShape7 {
            [global::System.Diagnostics.DebuggerNonUserCode]
            get { return this._LineShape7; }
            [global::System.Diagnostics.DebuggerNonUserCode]
            [global::System.Runtime.CompilerServices.MethodImpl(
                global::System.Runtime.CompilerServices.MethodImplOptions
                       .Synchronized)]
            set { this._LineShape7 = value; }
        }

        internal virtual global::System.Windows.Forms.TabPage TabPage6 {
            [global::System.Diagnostics.DebuggerNonUserCode]
            get { return this._TabPage6; }
            [global::System.Diagnostics.DebuggerNonUserCode]
            [global::System.Runtime.CompilerServices.MethodImpl(
                global::System.Runtime.CompilerServices.MethodImplOptions
                       .Synchronized)]
            set { this._TabPage6 = value; }
        }

        internal virtual global::System.Windows.Forms.Button Button23 {
            [global::System.Diagnostics.DebuggerNonUserCode]
            get { return this._Button23; }
            [global::System.Diagnostics.DebuggerNonUserCode]
            [global::System.Runtime.CompilerServices.MethodImpl(
                global::System.Runtime.CompilerServices.MethodImplOptions
                       .Synchronized)]
            set { this._Button23 = value; }
        }

        internal virtual global::System.Windows.Forms.Button Button22 {
            [global::System.Diagnostics.DebuggerNonUserCode]
            get { return this._Button22; }
            [global::System.Diagnostics.DebuggerNonUserCode]
            [global::System.Runtime.CompilerServices.MethodImpl(
                global::System.Runtime.CompilerServices.MethodImplOptions
                       .Synchronized)]
            set { this._Button22 = value; }
        }

        internal virtual global::System.Windows.Forms.Button Button21 {
            [global::System.Diagnostics.DebuggerNonUserCode]
            get { return this._Button21; }
            [global::System.Diagnostics.DebuggerNonUserCode]
            [global::System.Runtime.CompilerServices.MethodImpl(
                global::System.Runtime.CompilerServices.MethodImplOptions
                       .Synchronized)]
            set { this._Button21 = value; }
        }

        internal virtual global::System.Windows.Forms.Button Button20 {
            [global::System.Diagnostics.DebuggerNonUserCode]
            get { return this._Button20; }
            [global::System.Diagnostics.DebuggerNonUserCode]
            [global::System.Runtime.CompilerServices.MethodImpl(
                global::System.Runtime.CompilerServices.MethodImplOptions
                       .Synchronized)]
            set { this._Button20 = value; }
        }

        internal virtual global::System.Windows.Forms.Button Button19 {
            [global::System.Diagnostics.DebuggerNonUserCode]
            get { return this._Button19; }
            [global::System.Diagnostics.DebuggerNonUserCode]
            [global::System.Runtime.CompilerServices.MethodImpl(
                global::System.Runtime.CompilerServices.MethodImplOptions
                       .Synchronized)]
            set { this._Button19 = value; }
        }

        internal virtual global::System.Windows.Forms.Button Button18 {
            [global::System.Diagnostics.DebuggerNonUserCode]
            get { return this._Button18; }
            [global::System.Diagnostics.DebuggerNonUserCode]
            [global::System.Runtime.CompilerServices.MethodImpl(
                global::System.Runtime.CompilerServices.MethodImplOptions
                       .Synchronized)]
            set { this._Button18 = value; }
        }

        internal virtual global::System.Windows.Forms.Button Button17 {
            [global::System.Diagnostics.DebuggerNonUserCode]
            get { return this._Button17; }
            [global::System.Diagnostics.DebuggerNonUserCode]
            [global::System.Runtime.CompilerServices.MethodImpl(
                global::System.Runtime.CompilerServices.MethodImplOptions
                       .Synchronized)]
            set { this._Button17 = value; }
        }

        internal virtual
            global::Microsoft.VisualBasic.PowerPacks.ShapeContainer
                ShapeContainer3 {
            [global::System.Diagnostics.DebuggerNonUserCode]
            get { return this._ShapeContainer3; }
            [global::System.Diagnostics.DebuggerNonUserCode]
            [global::System.Runtime.CompilerServices.MethodImpl(
                global::System.Runtime.CompilerServices.MethodImplOptions
                       .Synchronized)]
            set { this._ShapeContainer3 = value; }
        }

        internal virtual global::Microsoft.VisualBasic.PowerPacks.LineShape
                LineShape19 {
            [global::System.Diagnostics.DebuggerNonUserCode]
            get { return this._LineShape19; }
            [global::System.Diagnostics.DebuggerNonUserCode]
            [global::System.Runtime.CompilerServices.MethodImpl(
                global::System.Runtime.CompilerServices.MethodImplOptions
                       .Synchronized)]
            set { this._LineShape19 = value; }
        }

        internal virtual global::Microsoft.VisualBasic.PowerPacks.LineShape
                LineShape18 {
            [global::System.Diagnostics.DebuggerNonUserCode]
            get { return this._LineShape18; }
            [global::System.Diagnostics.DebuggerNonUserCode]
            [global::System.Runtime.CompilerServices.MethodImpl(
                global::System.Runtime.CompilerServices.MethodImplOptions
                       .Synchronized)]
            set { this._LineShape18 = value; }
        }

        internal virtual global::Microsoft.VisualBasic.PowerPacks.LineShape
                LineShape17 {
            [global::System.Diagnostics.DebuggerNonUserCode]
            get { return this._LineShape17; }
            [global::System.Diagnostics.DebuggerNonUserCode]
            [global::System.Runtime.CompilerServices.MethodImpl(
                global::System.Runtime.CompilerServices.MethodImplOptions
                       .Synchronized)]
            set { this._LineShape17 = value; }
        }

        internal virtual global::Microsoft.VisualBasic.PowerPacks.LineShape
                LineShape16 {
            [global::System.Diagnostics.DebuggerNonUserCode]
            get { return this._LineShape16; }
            [global::System.Diagnostics.DebuggerNonUserCode]
            [global::System.Runtime.CompilerServices.MethodImpl(
                global::System.Runtime.CompilerServices.MethodImplOptions
                       .Synchronized)]
            set { this._LineShape16 = value; }
        }

        internal virtual global::Microsoft.VisualBasic.PowerPacks.LineShape
                LineShape15 {
            [global::System.Diagnostics.DebuggerNonUserCode]
            get { return this._LineShape15; }
            [global::System.Diagnostics.DebuggerNonUserCode]
            [global::System.Runtime.CompilerServices.MethodImpl(
                global::System.Runtime.CompilerServices.MethodImplOptions
                       .Synchronized)]
            set { this._LineShape15 = value; }
        }

        internal virtual global::Microsoft.VisualBasic.PowerPacks.LineShape
                LineShape14 {
            [global::System.Diagnostics.DebuggerNonUserCode]
            get { return this._LineShape14; }
            [global::System.Diagnostics.DebuggerNonUserCode]
            [global::System.Runtime.CompilerServices.MethodImpl(
                global::System.Runtime.CompilerServices.MethodImplOptions
                       .Synchronized)]
            set { this._LineShape14 = value; }
        }

        internal virtual global::Microsoft.VisualBasic.PowerPacks.LineShape
                LineShape13 {
            [global::System.Diagnostics.DebuggerNonUserCode]
            get { return this._LineShape13; }
            [global::System.Diagnostics.DebuggerNonUserCode]
            [global::System.Runtime.CompilerServices.MethodImpl(
                global::System.Runtime.CompilerServices.MethodImplOptions
                       .Synchronized)]
            set { this._LineShape13 = value; }
        }

        internal virtual global::Microsoft.VisualBasic.PowerPacks.LineShape
                LineShape12 {
            [global::System.Diagnostics.DebuggerNonUserCode]
            get { return this._LineShape12; }
            [global::System.Diagnostics.DebuggerNonUserCode]
            [global::System.Runtime.CompilerServices.MethodImpl(
                global::System.Runtime.CompilerServices.MethodImplOptions
                       .Synchronized)]
            set { this._LineShape12 = value; }
        }

        internal virtual global::Microsoft.VisualBasic.PowerPacks.LineShape
                LineShape11 {
            [global::System.Diagnostics.DebuggerNonUserCode]
            get { return this._LineShape11; }
            [global::System.Diagnostics.DebuggerNonUserCode]
            [global::System.Runtime.CompilerServices.MethodImpl(
                global::System.Runtime.CompilerServices.MethodImplOptions
                       .Synchronized)]
            set { this._LineShape11 = value; }
        }

        private void Button1_Click(object sender, global::System.EventArgs e
        ) {
            string VelveviaValue =
                this.Controller.get_Value("VelveviaValue");
            if (global::Microsoft.VisualBasic.CompilerServices.Operators
                                  .CompareString(VelveviaValue, "G2/G1",
                                                 false)
                == 0) {
                if (this.Button1.BackColor == global::System.Drawing.Color
                                                             .Lime) {
                    this.Button1.BackColor =
                        global::System.Drawing.Color.Red;
                }
                else {
                    this.Button1.BackColor =
                        global::System.Drawing.Color.Lime;
                }
            }
        }

        private void Button2_Click(object sender, global::System.EventArgs e
        ) {
            string VelveviaValue =
                this.Controller.get_Value("VelveviaValue");
            if (global::Microsoft.VisualBasic.CompilerServices.Operators
                                  .CompareString(VelveviaValue, "G2/G1",
                                                 false)
                == 0) {
                if (this.Button2.BackColor == global::System.Drawing.Color
                                                             .Lime) {
                    this.Button2.BackColor =
                        global::System.Drawing.Color.Red;
                }
                else {
                    this.Button2.BackColor =
                        global::System.Drawing.Color.Lime;
                }
            }
        }

        private void Button3_Click(object sender, global::System.EventArgs e
        ) {
            string VelveviaValue =
                this.Controller.get_Value("VelveviaValue");
            if (global::Microsoft.VisualBasic.CompilerServices.Operators
                                  .CompareString(VelveviaValue, "G2/G1",
                                                 false)
                == 0) {
                if (this.Button3.BackColor == global::System.Drawing.Color
                                                             .Lime) {
                    this.Button3.BackColor =
                        global::System.Drawing.Color.Red;
                }
                else {
                    this.Button3.BackColor =
                        global::System.Drawing.Color.Lime;
                }
            }
        }

        private void Button6_Click(object sender, global::System.EventArgs e
        ) {
            string VelveviaValue =
                this.Controller.get_Value("VelveviaValue");
            if (global::Microsoft.VisualBasic.CompilerServices.Operators
                                  .CompareString(VelveviaValue, "G2/G1",
                                                 false)
                == 0) {
                if (this.Button6.BackColor == global::System.Drawing.Color
                                                             .Lime) {
                    this.Button6.BackColor =
                        global::System.Drawing.Color.Red;
                }
                else {
                    this.Button6.BackColor =
                        global::System.Drawing.Color.Lime;
                }
            }
        }

        private void Button5_Click(object sender, global::System.EventArgs e
        ) {
            string VelveviaValue =
                this.Controller.get_Value("VelveviaValue");
            if (global::Microsoft.VisualBasic.CompilerServices.Operators
                                  .CompareString(VelveviaValue, "G2/G1",
                                                 false)
                == 0) {
                if (this.Button5.BackColor == global::System.Drawing.Color
                                                             .Lime) {
                    this.Button5.BackColor =
                        global::System.Drawing.Color.Red;
                }
                else {
                    this.Button5.BackColor =
                        global::System.Drawing.Color.Lime;
                }
            }
        }

        private void Button4_Click(object sender, global::System.EventArgs e
        ) {
            string VelveviaValue =
                this.Controller.get_Value("VelveviaValue");
            if (global::Microsoft.VisualBasic.CompilerServices.Operators
                                  .CompareString(VelveviaValue, "G2/G1",
                                                 false)
                == 0) {
                if (this.Button4.BackColor == global::System.Drawing.Color
                                                             .Lime) {
                    this.Button4.BackColor =
                        global::System.Drawing.Color.Red;
                }
                else {
                    this.Button4.BackColor =
                        global::System.Drawing.Color.Lime;
                }
            }
        }

        private void Button7_Click(object sender, global::System.EventArgs e
        ) {
            string VelveviaValue =
                this.Controller.get_Value("VelveviaValue");
            if (global::Microsoft.VisualBasic.CompilerServices.Operators
                                  .CompareString(VelveviaValue, "G2/G1",
                                                 false)
                == 0) {
                if (this.Button7.BackColor == global::System.Drawing.Color
                                                             .Lime) {
                    this.Button7.BackColor =
                        global::System.Drawing.Color.Red;
                }
                else {
                    this.Button7.BackColor =
                        global::System.Drawing.Color.Lime;
                }
            }
        }

        private void Button8_Click(object sender, global::System.EventArgs e
        ) {
            string VelveviaValue =
                this.Controller.get_Value("VelveviaValue");
            if (global::Microsoft.VisualBasic.CompilerServices.Operators
                                  .CompareString(VelveviaValue, "G2/G1",
                                                 false)
                == 0) {
                if (this.Button8.BackColor == global::System.Drawing.Color
                                                             .Lime) {
                    this.Button8.BackColor =
                        global::System.Drawing.Color.Red;
                }
                else {
                    this.Button8.BackColor =
                        global::System.Drawing.Color.Lime;
                }
            }
        }

        private void Button9_Click(object sender, global::System.EventArgs e
        ) {
            string VelveviaValue =
                this.Controller.get_Value("VelveviaValue");
            if (global::Microsoft.VisualBasic.CompilerServices.Operators
                                  .CompareString(VelveviaValue, "G2/G1",
                                                 false)
                == 0) {
                if (this.Button9.BackColor == global::System.Drawing.Color
                                                             .Lime) {
                    this.Button9.BackColor =
                        global::System.Drawing.Color.Red;
                }
                else {
                    this.Button9.BackColor =
                        global::System.Drawing.Color.Lime;
                }
            }
        }

        private void Button10_Click(object sender, global::System.EventArgs e
        ) {
            string VelveviaValue =
                this.Controller.get_Value("VelveviaValue");
            if (global::Microsoft.VisualBasic.CompilerServices.Operators
                                  .CompareString(VelveviaValue, "G2/G1",
                                                 false)
                == 0) {
                if (this.Button10.BackColor == global::System.Drawing.Color
                                                              .Lime) {
                    this.Button10.BackColor =
                        global::System.Drawing.Color.Red;
                }
                else {
                    this.Button10.BackColor =
                        global::System.Drawing.Color.Lime;
                }
            }
        }

        private void TrackBar3_Scroll(object sender, global::System.EventArgs
                                          e) {
            string VelveviaValue =
                this.Controller.get_Value("VelveviaValue");
            if (global::Microsoft.VisualBasic.CompilerServices.Operators
                                  .CompareString(VelveviaValue, "G2/G1",
                                                 false)
                == 0) {
                if (this.TrackBar3.Value == 0) {
                    this.Label2.Text = "0";
                }
                else {
                    this.Label2.Text =
                        global::Microsoft.VisualBasic.CompilerServices
                                          .Conversions
                                          .ToString(
                                              this.TrackBar3.Value * 14);
                }
            }
        }

        private void TrackBar2_Scroll(object sender, global::System.EventArgs
                                          e) {
            string VelveviaValue =
                this.Controller.get_Value("VelveviaValue");
            if (global::Microsoft.VisualBasic.CompilerServices.Operators
                                  .CompareString(VelveviaValue, "G2/G1",
                                                 false)
                == 0) {
                if (this.TrackBar2.Value == 0) {
                    this.Label4.Text = "0";
                }
                else {
                    this.Label4.Text =
                        global::Microsoft.VisualBasic.CompilerServices
                                          .Conversions
                                          .ToString(
                                              this.TrackBar2.Value * 14);
                }
            }
        }

        private void TrackBar1_Scroll(object sender, global::System.EventArgs
                                          e) {
            string VelveviaValue =
                this.Controller.get_Value("VelveviaValue");
            if (global::Microsoft.VisualBasic.CompilerServices.Operators
                                  .CompareString(VelveviaValue, "G2/G1",
                                                 false)
                == 0) {
                if (this.TrackBar1.Value == 0) {
                    this.Label3.Text = "0";
                }
                else {
                    this.Label3.Text =
                        global::Microsoft.VisualBasic.CompilerServices
                                          .Conversions
                                          .ToString(
                                              this.TrackBar1.Value * 14);
                }
            }
        }

        private void ToolStripButton1_Click(
            object sender, global::System.EventArgs e) {
            this.UpdateValue(0);
        }

        private void ToolStripButton2_Click(
            object sender, global::System.EventArgs e) {
            this.UpdateValue(5);
        }

        private void ToolStripButton3_Click(
            object sender, global::System.EventArgs e) {
            this.UpdateValue(10);
        }

        protected void UpdateValue(int VelveviaValue) {
            this.TrackBar1.Value = VelveviaValue;
            bool flag = this.TrackBar1.Value == 0;
            if (flag) {
                this.Label3.Text = "0";
            }
            else {
                this.Label3.Text =
                    global::Microsoft.VisualBasic.CompilerServices
                                      .Conversions
                                      .ToString(
                                          this.TrackBar1.Value * 14);
            }

            this.TrackBar2.Value = VelveviaValue;
            flag = this.TrackBar2.Value == 0;
            if (flag) {
                this.Label4.Text = "0";
            }
            else {
                this.Label4.Text =
                    global::Microsoft.VisualBasic.CompilerServices
                                      .Conversions
                                      .ToString(
                                          this.TrackBar2.Value * 14);
            }

            this.TrackBar3.Value = VelveviaValue;
            flag = this.TrackBar3.Value == 0;
            if (flag) {
                this.Label2.Text = "0";
            }
            else {
                this.Label2.Text =
                    global::Microsoft.VisualBasic.CompilerServices
                                      .Conversions
                                      .ToString(
                                          this.TrackBar3.Value * 14);
            }
        }

        private void Button16_Click(object sender, global::System.EventArgs e
        ) { }

        private void Button15_Click(object sender, global::System.EventArgs e
        ) { }

        private void Button14_Click(object sender, global::System.EventArgs e
        ) { }

        private void Button13_Click(object sender, global::System.EventArgs e
        ) { }

        private void Button12_Click(object sender, global::System.EventArgs e
        ) { }

        private void Button11_Click(object sender, global::System.EventArgs e
        ) { }

        private void ToolStrip1_ItemClicked(
            object sender,
            global::System.Windows.Forms.ToolStripItemClickedEventArgs e) { }

        private void TabPage4_Click(object sender, global::System.EventArgs e
        ) { }

        private void Label2_Click(object sender, global::System.EventArgs e) { }

        private void Label3_Click(object sender, global::System.EventArgs e) { }

        private void Label4_Click(object sender, global::System.EventArgs e) { }

        private void GroupBox1_Enter(object sender, global::System.EventArgs e
        ) { }

        private void TabPage5_Click(object sender, global::System.EventArgs e
        ) { }

        private void TabControl2_SelectedIndexChanged(
            object sender, global::System.EventArgs e) { }

        private void TabPage2_Click(object sender, global::System.EventArgs e
        ) { }

        private void Panel1_Paint(
            object sender, global::System.Windows.Forms.PaintEventArgs e
        ) { }

        private void Label1_Click(object sender, global::System.EventArgs e) { }

        private void Panel2_Paint(
            object sender, global::System.Windows.Forms.PaintEventArgs e
        ) { }

        private void TabPage1_Click(object sender, global::System.EventArgs e
        ) { }

        private void TabPage3_Click(object sender, global::System.EventArgs e
        ) { }

        private void TabControl1_SelectedIndexChanged(
            object sender, global::System.EventArgs e) { }

        private void ValrebexQuavevoCX1Main_Load(
            object sender, global::System.EventArgs e) {
            this.TriggerBeldatixBeldatix(null);
        }

        public global::Quavevo.Valrebex.UI.BeldatixBeldatixTriggeredUpdate
            ValrebexQuavevoTriggerTriggerUpdater {
            get { return this.ValrebexQuavevoFlashbackTrigger; }
        }

        public void PushTrigger(string Trigger) {
            this.ValrebexQuavevoTriggerTriggerUpdater.HandleUpdateSignal(
                Trigger);
        }

        public void TriggerBeldatixBeldatix(
            Quavevo.Valrebex.UI.BeldatixBeldatixTriggeredUpdate
                BeldatixTriggerUpdateTarget) {
            this.ValrebexQuavevoFlashbackTrigger.AddUpdate(
                "J1", this.Button17);
            this.ValrebexQuavevoFlashbackTrigger.AddUpdate(
                "H1", this.Button19);
            this.ValrebexQuavevoFlashbackTrigger.AddUpdate(
                "W1", this.Button18);
            this.ValrebexQuavevoFlashbackTrigger.AddUpdate(
                "X1", this.Button21);
            this.ValrebexQuavevoFlashbackTrigger.AddUpdate(
                "T1", this.Button22);
            this.ValrebexQuavevoFlashbackTrigger.AddUpdate(
                "Z1", this.Button20);
            this.ValrebexQuavevoFlashbackTrigger.AddUpdate(
                "L1", this.Button23);
        }
    }
}
