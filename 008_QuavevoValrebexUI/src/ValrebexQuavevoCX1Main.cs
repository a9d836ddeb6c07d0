/*
 * Builds a fixed-size dialog with four tabs and holds the backing fields for every control on it.
 * The "Main" tab has ten buttons, six of them joined by drawn lines. The "Settings" tab has three
 * vertical sliders with value labels and a toolbar of three preset buttons. The other two tabs
 * show button networks, each drawn over a line layer. Each field is written only through its
 * matching property, whose setter moves the event handler from the old control to the new one. The
 * constructor creates the controller and the trigger object before InitializeComponent runs, and
 * the Load event then registers buttons 17 to 23 with that trigger.
 */
namespace Quavevo.Valrebex.UI {
    using System;
    using System.Collections.Generic;
    using System.Diagnostics;
    using System.Drawing;
    using System.Runtime.CompilerServices;
    using System.Windows.Forms;
    using global::Microsoft.VisualBasic;
    using global::Microsoft.VisualBasic.CompilerServices;
    using global::Microsoft.VisualBasic.PowerPacks;

    [global::Microsoft.VisualBasic.CompilerServices.DesignerGenerated]
    public partial class ValrebexQuavevoCX1Main : Form,
        IBeldatixBeldatixUpdate {
        /// <summary>
        /// Dispose releases this container only when disposing is true and the container is not
        /// null.
        /// </summary>
        private global::System.ComponentModel.IContainer components;
        /// <summary>
        /// Holds one weak reference per constructed form, added under a lock on the list itself.
        /// When the list is full, dead references are compacted out and the capacity is trimmed
        /// before the add. For example, with capacity 4, a count of 4 and two live entries, the
        /// list shrinks to two entries with capacity 2, and the add then grows it to count 3.
        /// </summary>
        private static global::System.Collections.Generic.List<
            global::System.WeakReference> __ENCList = new
                global::System.Collections.Generic.List<
                    global::System.WeakReference>();
        /// <summary>
        /// This and every later field marked this way must be assigned through its property, not
        /// directly. Only the property setter detaches the handler from the old control and
        /// attaches it to the new one, so a direct write would leave events unwired.
        /// </summary>
        [global::System.Runtime.CompilerServices.AccessedThroughProperty(
             "TabControl1")]
        private global::System.Windows.Forms.TabControl _TabControl1;
        [global::System.Runtime.CompilerServices.AccessedThroughProperty(
             "TabPage1")]
        private global::System.Windows.Forms.TabPage _TabPage1;
        /// <summary>
        /// Panel2 fills whatever space Panel1 leaves. The tab page is 629 wide; padding of 3 on
        /// each side leaves 623, and Panel1 takes 200, so Panel2 is 423 wide at x 3 and Panel1
        /// starts at x 426.
        /// </summary>
        [global::System.Runtime.CompilerServices.AccessedThroughProperty(
             "Panel2")]
        private global::System.Windows.Forms.Panel _Panel2;
        [global::System.Runtime.CompilerServices.AccessedThroughProperty(
             "Button6")]
        private global::System.Windows.Forms.Button _Button6;
        [global::System.Runtime.CompilerServices.AccessedThroughProperty(
             "Button5")]
        private global::System.Windows.Forms.Button _Button5;
        [global::System.Runtime.CompilerServices.AccessedThroughProperty(
             "Button4")]
        private global::System.Windows.Forms.Button _Button4;
        [global::System.Runtime.CompilerServices.AccessedThroughProperty(
             "Button3")]
        private global::System.Windows.Forms.Button _Button3;
        [global::System.Runtime.CompilerServices.AccessedThroughProperty(
             "Button2")]
        private global::System.Windows.Forms.Button _Button2;
        /// <summary>
        /// Buttons 1 to 10 toggle between Lime and Red only when the controller's
        /// "VelveviaValue" matches "G2/G1" exactly. The match is a binary, case-sensitive
        /// comparison. Any other value, including an empty one, leaves the colour unchanged. Any
        /// colour other than Lime becomes Lime on the next click.
        /// </summary>
        [global::System.Runtime.CompilerServices.AccessedThroughProperty(
             "Button1")]
        private global::System.Windows.Forms.Button _Button1;
        /// <summary>
        /// Holds Buttons 7 to 10, docked to the right edge with a fixed width of 200.
        /// </summary>
        [global::System.Runtime.CompilerServices.AccessedThroughProperty(
             "Panel1")]
        private global::System.Windows.Forms.Panel _Panel1;
        [global::System.Runtime.CompilerServices.AccessedThroughProperty(
             "TabPage2")]
        private global::System.Windows.Forms.TabPage _TabPage2;
        /// <summary>
        /// Line endpoints are fixed numbers in container coordinates and do not follow the buttons.
        /// LineShape1 runs at x 230 from y 86 to y 121, which is from inside Button1 (x 194 to 269,
        /// y 30 to 92) to just above Button2 at y 119. Moving a button means editing its lines by
        /// hand.
        /// </summary>
        [global::System.Runtime.CompilerServices.AccessedThroughProperty(
             "ShapeContainer1")]
        private global::Microsoft.VisualBasic.PowerPacks.ShapeContainer
            _ShapeContainer1;
        [global::System.Runtime.CompilerServices.AccessedThroughProperty(
             "LineShape5")]
        private global::Microsoft.VisualBasic.PowerPacks.LineShape _LineShape5;
        [global::System.Runtime.CompilerServices.AccessedThroughProperty(
             "LineShape4")]
        private global::Microsoft.VisualBasic.PowerPacks.LineShape _LineShape4;
        [global::System.Runtime.CompilerServices.AccessedThroughProperty(
             "LineShape3")]
        private global::Microsoft.VisualBasic.PowerPacks.LineShape _LineShape3;
        [global::System.Runtime.CompilerServices.AccessedThroughProperty(
             "LineShape2")]
        private global::Microsoft.VisualBasic.PowerPacks.LineShape _LineShape2;
        [global::System.Runtime.CompilerServices.AccessedThroughProperty(
             "LineShape1")]
        private global::Microsoft.VisualBasic.PowerPacks.LineShape _LineShape1;
        [global::System.Runtime.CompilerServices.AccessedThroughProperty(
             "Label1")]
        private global::System.Windows.Forms.Label _Label1;
        [global::System.Runtime.CompilerServices.AccessedThroughProperty(
             "Button10")]
        private global::System.Windows.Forms.Button _Button10;
        [global::System.Runtime.CompilerServices.AccessedThroughProperty(
             "Button9")]
        private global::System.Windows.Forms.Button _Button9;
        [global::System.Runtime.CompilerServices.AccessedThroughProperty(
             "Button8")]
        private global::System.Windows.Forms.Button _Button8;
        [global::System.Runtime.CompilerServices.AccessedThroughProperty(
             "Button7")]
        private global::System.Windows.Forms.Button _Button7;
        /// <summary>
        /// Docked to fill TabPage2 below the toolbar. Its y of 28 is the page padding of 3 plus the
        /// toolbar height of 25, and its height of 372 is 397 minus 25.
        /// </summary>
        [global::System.Runtime.CompilerServices.AccessedThroughProperty(
             "TabControl2")]
        private global::System.Windows.Forms.TabControl _TabControl2;
        [global::System.Runtime.CompilerServices.AccessedThroughProperty(
             "TabPage3")]
        private global::System.Windows.Forms.TabPage _TabPage3;
        [global::System.Runtime.CompilerServices.AccessedThroughProperty(
             "GroupBox1")]
        private global::System.Windows.Forms.GroupBox _GroupBox1;
        /// <summary>
        /// Each label is paired with a slider: Label3 with TrackBar1, Label4 with TrackBar2 and
        /// Label2 with TrackBar3. The labels sit below their sliders at x 26, 74 and 136.
        /// </summary>
        [global::System.Runtime.CompilerServices.AccessedThroughProperty(
             "Label2")]
        private global::System.Windows.Forms.Label _Label2;
        /// <summary>
        /// The sliders keep TrackBar's default range of 0 to 10, so their labels show Value times
        /// 14, from 0 to 140; for example, 5 shows "70". UpdateValue assigns Value directly, and
        /// any preset outside 0 to 10 would throw unless Maximum is raised first. A programmatic
        /// assignment does not raise Scroll, which is why UpdateValue rewrites the labels itself,
        /// and it does so without the "G2/G1" check that the Scroll handlers make.
        /// </summary>
        [global::System.Runtime.CompilerServices.AccessedThroughProperty(
             "TrackBar3")]
        private global::System.Windows.Forms.TrackBar _TrackBar3;
        [global::System.Runtime.CompilerServices.AccessedThroughProperty(
             "TrackBar2")]
        private global::System.Windows.Forms.TrackBar _TrackBar2;
        [global::System.Runtime.CompilerServices.AccessedThroughProperty(
             "TrackBar1")]
        private global::System.Windows.Forms.TrackBar _TrackBar1;
        [global::System.Runtime.CompilerServices.AccessedThroughProperty(
             "TabPage4")]
        private global::System.Windows.Forms.TabPage _TabPage4;
        /// <summary>
        /// Holds three image-only buttons that set all sliders to 0, 5 or 10. Each image is loaded
        /// from the form's resources by the key "ToolStripButtonN.Image", so renaming a button
        /// breaks that lookup.
        /// </summary>
        [global::System.Runtime.CompilerServices.AccessedThroughProperty(
             "ToolStrip1")]
        private global::System.Windows.Forms.ToolStrip _ToolStrip1;
        [global::System.Runtime.CompilerServices.AccessedThroughProperty(
             "Label4")]
        private global::System.Windows.Forms.Label _Label4;
        [global::System.Runtime.CompilerServices.AccessedThroughProperty(
             "Label3")]
        private global::System.Windows.Forms.Label _Label3;
        [global::System.Runtime.CompilerServices.AccessedThroughProperty(
             "ToolStripButton1")]
        private global::System.Windows.Forms.ToolStripButton
            _ToolStripButton1;
        [global::System.Runtime.CompilerServices.AccessedThroughProperty(
             "ToolStripButton2")]
        private global::System.Windows.Forms.ToolStripButton
            _ToolStripButton2;
        [global::System.Runtime.CompilerServices.AccessedThroughProperty(
             "ToolStripButton3")]
        private global::System.Windows.Forms.ToolStripButton
            _ToolStripButton3;
        [global::System.Runtime.CompilerServices.AccessedThroughProperty(
             "TabPage5")]
        private global::System.Windows.Forms.TabPage _TabPage5;
        /// <summary>
        /// Buttons 11 to 16 are wired to Click handlers with empty bodies, so clicking them changes
        /// nothing.
        /// </summary>
        [global::System.Runtime.CompilerServices.AccessedThroughProperty(
             "Button16")]
        private global::System.Windows.Forms.Button _Button16;
        [global::System.Runtime.CompilerServices.AccessedThroughProperty(
             "Button15")]
        private global::System.Windows.Forms.Button _Button15;
        [global::System.Runtime.CompilerServices.AccessedThroughProperty(
             "Button14")]
        private global::System.Windows.Forms.Button _Button14;
        [global::System.Runtime.CompilerServices.AccessedThroughProperty(
             "Button13")]
        private global::System.Windows.Forms.Button _Button13;
        [global::System.Runtime.CompilerServices.AccessedThroughProperty(
             "Button12")]
        private global::System.Windows.Forms.Button _Button12;
        [global::System.Runtime.CompilerServices.AccessedThroughProperty(
             "Button11")]
        private global::System.Windows.Forms.Button _Button11;
        [global::System.Runtime.CompilerServices.AccessedThroughProperty(
             "ShapeContainer2")]
        private global::Microsoft.VisualBasic.PowerPacks.ShapeContainer
            _ShapeContainer2;
        [global::System.Runtime.CompilerServices.AccessedThroughProperty(
             "LineShape6")]
        private global::Microsoft.VisualBasic.PowerPacks.LineShape _LineShape6;
        [global::System.Runtime.CompilerServices.AccessedThroughProperty(
             "LineShape10")]
        private global::Microsoft.VisualBasic.PowerPacks.LineShape
            _LineShape10;
        [global::System.Runtime.CompilerServices.AccessedThroughProperty(
             "LineShape9")]
        private global::Microsoft.VisualBasic.PowerPacks.LineShape _LineShape9;
        [global::System.Runtime.CompilerServices.AccessedThroughProperty(
             "LineShape8")]
        private global::Microsoft.VisualBasic.PowerPacks.LineShape _LineShape8;
        [global::System.Runtime.CompilerServices.AccessedThroughProperty(
             "LineShape7")]
        private global::Microsoft.VisualBasic.PowerPacks.LineShape _LineShape7;
        /// <summary>
        /// Buttons 17 to 23 on this tab have no event wiring in their setters. Each button's text
        /// equals the key that TriggerBeldatixBeldatix passes to AddUpdate, for example "J1" for
        /// Button17. That method runs from the Load event, so PushTrigger can reach these buttons
        /// only after the form has loaded.
        /// </summary>
        [global::System.Runtime.CompilerServices.AccessedThroughProperty(
             "TabPage6")]
        private global::System.Windows.Forms.TabPage _TabPage6;
        [global::System.Runtime.CompilerServices.AccessedThroughProperty(
             "Button23")]
        private global::System.Windows.Forms.Button _Button23;
        [global::System.Runtime.CompilerServices.AccessedThroughProperty(
             "Button22")]
        private global::System.Windows.Forms.Button _Button22;
        [global::System.Runtime.CompilerServices.AccessedThroughProperty(
             "Button21")]
        private global::System.Windows.Forms.Button _Button21;
        [global::System.Runtime.CompilerServices.AccessedThroughProperty(
             "Button20")]
        private global::System.Windows.Forms.Button _Button20;
        [global::System.Runtime.CompilerServices.AccessedThroughProperty(
             "Button19")]
        private global::System.Windows.Forms.Button _Button19;
        [global::System.Runtime.CompilerServices.AccessedThroughProperty(
             "Button18")]
        private global::System.Windows.Forms.Button _Button18;
        [global::System.Runtime.CompilerServices.AccessedThroughProperty(
             "Button17")]
        private global::System.Windows.Forms.Button _Button17;
        /// <summary>
        /// Holds nine lines drawn between the small buttons. The container sits at (3,3) inside the
        /// padded page, so every endpoint is offset by 3 from page coordinates.
        /// </summary>
        [global::System.Runtime.CompilerServices.AccessedThroughProperty(
             "ShapeContainer3")]
        private global::Microsoft.VisualBasic.PowerPacks.ShapeContainer
            _ShapeContainer3;
        [global::System.Runtime.CompilerServices.AccessedThroughProperty(
             "LineShape19")]
        private global::Microsoft.VisualBasic.PowerPacks.LineShape
            _LineShape19;
        [global::System.Runtime.CompilerServices.AccessedThroughProperty(
             "LineShape18")]
        private global::Microsoft.VisualBasic.PowerPacks.LineShape
            _LineShape18;
        [global::System.Runtime.CompilerServices.AccessedThroughProperty(
             "LineShape17")]
        private global::Microsoft.VisualBasic.PowerPacks.LineShape
            _LineShape17;
        [global::System.Runtime.CompilerServices.AccessedThroughProperty(
             "LineShape16")]
        private global::Microsoft.VisualBasic.PowerPacks.LineShape
            _LineShape16;
        [global::System.Runtime.CompilerServices.AccessedThroughProperty(
             "LineShape15")]
        private global::Microsoft.VisualBasic.PowerPacks.LineShape
            _LineShape15;
        [global::System.Runtime.CompilerServices.AccessedThroughProperty(
             "LineShape14")]
        private global::Microsoft.VisualBasic.PowerPacks.LineShape
            _LineShape14;
        [global::System.Runtime.CompilerServices.AccessedThroughProperty(
             "LineShape13")]
        private global::Microsoft.VisualBasic.PowerPacks.LineShape
            _LineShape13;
        [global::System.Runtime.CompilerServices.AccessedThroughProperty(
             "LineShape12")]
        private global::Microsoft.VisualBasic.PowerPacks.LineShape
            _LineShape12;
        [global::System.Runtime.CompilerServices.AccessedThroughProperty(
             "LineShape11")]
        private global::Microsoft.VisualBasic.PowerPacks.LineShape
            _LineShape11;

        /// <summary>
        /// Creates every control first, then suspends layout on each container and calls BeginInit
        /// on the sliders. Only after that does it set properties and nest the controls.
        /// ResumeLayout(false), with PerformLayout only for containers holding auto-sized labels or
        /// the toolbar, applies the layout once at the end. The constructor calls this after the
        /// controller and trigger exist. The resulting form is a fixed 637 by 429 dialog without
        /// minimize or maximize boxes, hidden from the taskbar and centered on its parent.
        /// </summary>
        [global::System.Diagnostics.DebuggerStepThrough]
        private void InitializeComponent() {
            var resources =
                new global::System.ComponentModel.ComponentResourceManager(
                    typeof(ValrebexQuavevoCX1Main));
            this.TabControl1 = new global::System.Windows.Forms.TabControl();
            this.TabPage1 = new global::System.Windows.Forms.TabPage();
            this.Panel2 = new global::System.Windows.Forms.Panel();
            this.Label1 = new global::System.Windows.Forms.Label();
            this.Button6 = new global::System.Windows.Forms.Button();
            this.Button5 = new global::System.Windows.Forms.Button();
            this.Button4 = new global::System.Windows.Forms.Button();
            this.Button3 = new global::System.Windows.Forms.Button();
            this.Button2 = new global::System.Windows.Forms.Button();
            this.Button1 = new global::System.Windows.Forms.Button();
            this.ShapeContainer1 =
                new global::Microsoft.VisualBasic.PowerPacks.ShapeContainer();
            this.LineShape5 =
                new global::Microsoft.VisualBasic.PowerPacks.LineShape();
            this.LineShape4 =
                new global::Microsoft.VisualBasic.PowerPacks.LineShape();
            this.LineShape3 =
                new global::Microsoft.VisualBasic.PowerPacks.LineShape();
            this.LineShape2 =
                new global::Microsoft.VisualBasic.PowerPacks.LineShape();
            this.LineShape1 =
                new global::Microsoft.VisualBasic.PowerPacks.LineShape();
            this.Panel1 = new global::System.Windows.Forms.Panel();
            this.Button10 = new global::System.Windows.Forms.Button();
            this.Button9 = new global::System.Windows.Forms.Button();
            this.Button8 = new global::System.Windows.Forms.Button();
            this.Button7 = new global::System.Windows.Forms.Button();
            this.TabPage2 = new global::System.Windows.Forms.TabPage();
            this.TabControl2 = new global::System.Windows.Forms.TabControl();
            this.TabPage3 = new global::System.Windows.Forms.TabPage();
            this.GroupBox1 = new global::System.Windows.Forms.GroupBox();
            this.Label4 = new global::System.Windows.Forms.Label();
            this.Label3 = new global::System.Windows.Forms.Label();
            this.Label2 = new global::System.Windows.Forms.Label();
            this.TrackBar3 = new global::System.Windows.Forms.TrackBar();
            this.TrackBar2 = new global::System.Windows.Forms.TrackBar();
            this.TrackBar1 = new global::System.Windows.Forms.TrackBar();
            this.TabPage4 = new global::System.Windows.Forms.TabPage();
            this.ToolStrip1 = new global::System.Windows.Forms.ToolStrip();
            this.ToolStripButton1 = new global::System.Windows.Forms.ToolStripButton();
            this.ToolStripButton2 = new global::System.Windows.Forms.ToolStripButton();
            this.ToolStripButton3 = new global::System.Windows.Forms.ToolStripButton();
            this.TabPage5 = new global::System.Windows.Forms.TabPage();
            this.Button16 = new global::System.Windows.Forms.Button();
            this.Button15 = new global::System.Windows.Forms.Button();
            this.Button14 = new global::System.Windows.Forms.Button();
            this.Button13 = new global::System.Windows.Forms.Button();
            this.Button12 = new global::System.Windows.Forms.Button();
            this.Button11 = new global::System.Windows.Forms.Button();
            this.ShapeContainer2 =
                new global::Microsoft.VisualBasic.PowerPacks.ShapeContainer();
            this.LineShape10 =
                new global::Microsoft.VisualBasic.PowerPacks.LineShape();
            this.LineShape9 =
                new global::Microsoft.VisualBasic.PowerPacks.LineShape();
            this.LineShape8 =
                new global::Microsoft.VisualBasic.PowerPacks.LineShape();
            this.LineShape7 =
                new global::Microsoft.VisualBasic.PowerPacks.LineShape();
            this.LineShape6 =
                new global::Microsoft.VisualBasic.PowerPacks.LineShape();
            this.TabPage6 = new global::System.Windows.Forms.TabPage();
            this.Button23 = new global::System.Windows.Forms.Button();
            this.Button22 = new global::System.Windows.Forms.Button();
            this.Button21 = new global::System.Windows.Forms.Button();
            this.Button20 = new global::System.Windows.Forms.Button();
            this.Button19 = new global::System.Windows.Forms.Button();
            this.Button18 = new global::System.Windows.Forms.Button();
            this.Button17 = new global::System.Windows.Forms.Button();
            this.ShapeContainer3 =
                new global::Microsoft.VisualBasic.PowerPacks.ShapeContainer();
            this.LineShape19 =
                new global::Microsoft.VisualBasic.PowerPacks.LineShape();
            this.LineShape18 =
                new global::Microsoft.VisualBasic.PowerPacks.LineShape();
            this.LineShape17 =
                new global::Microsoft.VisualBasic.PowerPacks.LineShape();
            this.LineShape16 =
                new global::Microsoft.VisualBasic.PowerPacks.LineShape();
            this.LineShape15 =
                new global::Microsoft.VisualBasic.PowerPacks.LineShape();
            this.LineShape14 =
                new global::Microsoft.VisualBasic.PowerPacks.LineShape();
            this.LineShape13 =
                new global::Microsoft.VisualBasic.PowerPacks.LineShape();
            this.LineShape12 =
                new global::Microsoft.VisualBasic.PowerPacks.LineShape();
            this.LineShape11 =
                new global::Microsoft.VisualBasic.PowerPacks.LineShape();
            this.TabControl1.SuspendLayout();
            this.TabPage1.SuspendLayout();
            this.Panel2.SuspendLayout();
            this.Panel1.SuspendLayout();
            this.TabPage2.SuspendLayout();
            this.TabControl2.SuspendLayout();
            this.TabPage3.SuspendLayout();
            this.GroupBox1.SuspendLayout();
            ((global::System.ComponentModel.ISupportInitialize)
                this.TrackBar3).BeginInit();
            ((global::System.ComponentModel.ISupportInitialize)
                this.TrackBar2).BeginInit();
            ((global::System.ComponentModel.ISupportInitialize)
                this.TrackBar1).BeginInit();
            this.ToolStrip1.SuspendLayout();
            this.TabPage5.SuspendLayout();
            this.TabPage6.SuspendLayout();
            this.SuspendLayout();
            // 
            // TabControl1
            // 
            this.TabControl1.Controls.Add(this.TabPage1);
            this.TabControl1.Controls.Add(this.TabPage2);
            this.TabControl1.Controls.Add(this.TabPage5);
            this.TabControl1.Controls.Add(this.TabPage6);
            this.TabControl1.Dock = global::System.Windows.Forms.DockStyle.Fill;
            this.TabControl1.Location = new global::System.Drawing
                                                         .Point(0, 0);
            this.TabControl1.Name = "TabControl1";
            this.TabControl1.SelectedIndex = 0;
            this.TabControl1.Size = new global::System.Drawing
                                                      .Size(637, 429);
            this.TabControl1.TabIndex = 0;
            // 
            // TabPage1
            // 
            this.TabPage1.Controls.Add(this.Panel2);
            this.TabPage1.Controls.Add(this.Panel1);
            this.TabPage1.Location = new global::System.Drawing
                                                       .Point(
                                                           4, 22);
            this.TabPage1.Name = "TabPage1";
            this.TabPage1.Padding = new global::System.Windows.Forms
                                                       .Padding(
                                                           3);
            this.TabPage1.Size = new global::System.Drawing
                                                    .Size(629, 403);
            this.TabPage1.TabIndex = 0;
            this.TabPage1.Text = "Main";
            this.TabPage1.UseVisualStyleBackColor = true;
            // 
            // Panel2
            // 
            this.Panel2.BackColor = global::System.Drawing.Color.White;
            this.Panel2.Controls.Add(this.Label1);
            this.Panel2.Controls.Add(this.Button6);
            this.Panel2.Controls.Add(this.Button5);
            this.Panel2.Controls.Add(this.Button4);
            this.Panel2.Controls.Add(this.Button3);
            this.Panel2.Controls.Add(this.Button2);
            this.Panel2.Controls.Add(this.Button1);
            this.Panel2.Controls.Add(this.ShapeContainer1);
            this.Panel2.Dock = global::System.Windows.Forms.DockStyle.Fill;
            this.Panel2.ForeColor = global::System.Drawing.Color.Black;
            this.Panel2.Location = new global::System.Drawing
                                                      .Point(3, 3);
            this.Panel2.Name = "Panel2";
            this.Panel2.Size = new global::System.Drawing
                                                   .Size(423, 397);
            this.Panel2.TabIndex = 1;
            // 
            // Label1
            // 
            this.Label1.AutoSize = true;
            this.Label1.Font = new global::System.Drawing.Font(
                "Microsoft Sans Serif", 8.25F);
            this.Label1.ForeColor = global::System.Drawing.Color.Red;
            this.Label1.Location = new global::System.Drawing
                                                      .Point(6, 4);
            this.Label1.Name = "Label1";
            this.Label1.Size = new global::System.Drawing
                                                   .Size(94, 13);
            this.Label1.TabIndex = 7;
            this.Label1.Text = "Quavevo Main Tier";
            // 
            // Button6
            // 
            this.Button6.BackColor = global::System.Drawing.Color.Lime;
            this.Button6.FlatStyle = global::System.Windows.Forms.FlatStyle
                                                                  .Flat;
            this.Button6.Location = new global::System.Drawing
                                                       .Point(141, 235);
            this.Button6.Name = "Button6";
            this.Button6.Size = new global::System.Drawing
                                                    .Size(75, 62);
            this.Button6.TabIndex = 5;
            this.Button6.Text = "Dissoziazion";
            this.Button6.UseVisualStyleBackColor = false;
            // 
            // Button5
            // 
            this.Button5.BackColor = global::System.Drawing.Color.Lime;
            this.Button5.FlatStyle = global::System.Windows.Forms.FlatStyle
                                                                  .Flat;
            this.Button5.Location = new global::System.Drawing
                                                       .Point(222, 235);
            this.Button5.Name = "Button5";
            this.Button5.Size = new global::System.Drawing
                                                    .Size(75, 62);
            this.Button5.TabIndex = 4;
            this.Button5.Text = "Setting";
            this.Button5.UseVisualStyleBackColor = false;
            // 
            // Button4
            // 
            this.Button4.BackColor = global::System.Drawing.Color.Lime;
            this.Button4.FlatStyle = global::System.Windows.Forms.FlatStyle
                                                                  .Flat;
            this.Button4.Location = new global::System.Drawing
                                                       .Point(312, 235);
            this.Button4.Name = "Button4";
            this.Button4.Size = new global::System.Drawing
                                                    .Size(75, 62);
            this.Button4.TabIndex = 3;
            this.Button4.Text = "Ground";
            this.Button4.UseVisualStyleBackColor = false;
            // 
            // Button3
            // 
            this.Button3.BackColor = global::System.Drawing.Color.Lime;
            this.Button3.FlatStyle = global::System.Windows.Forms.FlatStyle
                                                                  .Flat;
            this.Button3.Location = new global::System.Drawing
                                                       .Point(50, 235);
            this.Button3.Name = "Button3";
            this.Button3.Size = new global::System.Drawing
                                                    .Size(75, 62);
            this.Button3.TabIndex = 2;
            this.Button3.Text = "CAS";
            this.Button3.UseVisualStyleBackColor = false;
            // 
            // Button2
            // 
            this.Button2.BackColor = global::System.Drawing.Color.Lime;
            this.Button2.FlatStyle = global::System.Windows.Forms.FlatStyle
                                                                  .Flat;
            this.Button2.Location = new global::System.Drawing
                                                       .Point(194, 119);
            this.Button2.Name = "Button2";
            this.Button2.Size = new global::System.Drawing
                                                    .Size(75, 62);
            this.Button2.TabIndex = 1;
            this.Button2.Text = "Iniziator";
            this.Button2.UseVisualStyleBackColor = false;
            // 
            // Button1
            // 
            this.Button1.BackColor = global::System.Drawing.Color.Lime;
            this.Button1.FlatStyle = global::System.Windows.Forms.FlatStyle
                                                                  .Flat;
            this.Button1.Location = new global::System.Drawing
                                                       .Point(194, 30);
            this.Button1.Name = "Button1";
            this.Button1.Size = new global::System.Drawing
                                                    .Size(75, 62);
            this.Button1.TabIndex = 0;
            this.Button1.Text = "Hall";
            this.Button1.UseVisualStyleBackColor = false;
            // 
            // ShapeContainer1
            // 
            this.ShapeContainer1.Location = new global::System.Drawing
                                                                  .Point(
                                                                      0, 0);
            this.ShapeContainer1.Margin = new global::System.Windows.Forms
                                                            .Padding(0);
            this.ShapeContainer1.Name = "ShapeContainer1";
            this.ShapeContainer1.Shapes.AddRange(
                new global::Microsoft.VisualBasic.PowerPacks.Shape[] {
                    this.LineShape5,
                    this.LineShape4,
                    this.LineShape3,
                    this.LineShape2,
                    this.LineShape1
                });
            this.ShapeContainer1.Size = new global::System.Drawing
                                                          .Size(423, 397);
            this.ShapeContainer1.TabIndex = 6;
            this.ShapeContainer1.TabStop = false;
            // 
            // LineShape5
            // 
            this.LineShape5.Name = "LineShape5";
            this.LineShape5.X1 = 243;
            this.LineShape5.X2 = 258;
            this.LineShape5.Y1 = 170;
            this.LineShape5.Y2 = 256;
            // 
            // LineShape4
            // 
            this.LineShape4.Name = "LineShape4";
            this.LineShape4.X1 = 230;
            this.LineShape4.X2 = 175;
            this.LineShape4.Y1 = 166;
            this.LineShape4.Y2 = 248;
            // 
            // LineShape3
            // 
            this.LineShape3.Name = "LineShape3";
            this.LineShape3.X1 = 251;
            this.LineShape3.X2 = 341;
            this.LineShape3.Y1 = 177;
            this.LineShape3.Y2 = 244;
            // 
            // LineShape2
            // 
            this.LineShape2.Name = "LineShape2";
            this.LineShape2.X1 = 84;
            this.LineShape2.X2 = 226;
            this.LineShape2.Y1 = 252;
            this.LineShape2.Y2 = 165;
            // 
            // LineShape1
            // 
            this.LineShape1.Name = "LineShape1";
            this.LineShape1.X1 = 230;
            this.LineShape1.X2 = 230;
            this.LineShape1.Y1 = 86;
            this.LineShape1.Y2 = 121;
            // 
            // Panel1
            // 
            this.Panel1.BackColor = global::System.Drawing.Color.White;
            this.Panel1.Controls.Add(this.Button10);
            this.Panel1.Controls.Add(this.Button9);
            this.Panel1.Controls.Add(this.Button8);
            this.Panel1.Controls.Add(this.Button7);
            this.Panel1.Dock = global::System.Windows.Forms.DockStyle.Right;
            this.Panel1.ForeColor = global::System.Drawing.Color.Black;
            this.Panel1.Location = new global::System.Drawing
                                                      .Point(426, 3);
            this.Panel1.Name = "Panel1";
            this.Panel1.Size = new global::System.Drawing
                                                   .Size(200, 397);
            this.Panel1.TabIndex = 0;
            // 
            // Button10
            // 
            this.Button10.BackColor = global::System.Drawing.Color.Lime;
            this.Button10.FlatStyle = global::System.Windows.Forms.FlatStyle
                                                                   .Flat;
            this.Button10.Location = new global::System.Drawing
                                                        .Point(84, 33);
            this.Button10.Name = "Button10";
            this.Button10.Size = new global::System.Drawing
                                                     .Size(75, 23);
            this.Button10.TabIndex = 3;
            this.Button10.Text = "Tranciver";
            this.Button10.UseVisualStyleBackColor = false;
            // 
            // Button9
            // 
            this.Button9.BackColor = global::System.Drawing.Color.Lime;
            this.Button9.FlatStyle = global::System.Windows.Forms.FlatStyle
                                                                  .Flat;
            this.Button9.Location = new global::System.Drawing
                                                       .Point(3, 33);
            this.Button9.Name = "Button9";
            this.Button9.Size = new global::System.Drawing
                                                    .Size(75, 23);
            this.Button9.TabIndex = 2;
            this.Button9.Text = "CDMR";
            this.Button9.UseVisualStyleBackColor = false;
            // 
            // Button8
            // 
            this.Button8.BackColor = global::System.Drawing.Color.Lime;
            this.Button8.FlatStyle = global::System.Windows.Forms.FlatStyle
                                                                  .Flat;
            this.Button8.Location = new global::System.Drawing
                                                       .Point(84, 4);
            this.Button8.Name = "Button8";
            this.Button8.Size = new global::System.Drawing
                                                    .Size(75, 23);
            this.Button8.TabIndex = 1;
            this.Button8.Text = "EDMR";
            this.Button8.UseVisualStyleBackColor = false;
            // 
            // Button7
            // 
            this.Button7.BackColor = global::System.Drawing.Color.Lime;
            this.Button7.FlatStyle = global::System.Windows.Forms.FlatStyle
                                                                  .Flat;
            this.Button7.Location = new global::System.Drawing
                                                       .Point(3, 4);
            this.Button7.Name = "Button7";
            this.Button7.Size = new global::System.Drawing
                                                    .Size(75, 23);
            this.Button7.TabIndex = 0;
            this.Button7.Text = "PTBS";
            this.Button7.UseVisualStyleBackColor = false;
            // 
            // TabPage2
            // 
            this.TabPage2.Controls.Add(this.TabControl2);
            this.TabPage2.Controls.Add(this.ToolStrip1);
            this.TabPage2.Location = new global::System.Drawing
                                                       .Point(
                                                           4, 22);
            this.TabPage2.Name = "TabPage2";
            this.TabPage2.Padding = new global::System.Windows.Forms
                                                       .Padding(
                                                           3);
            this.TabPage2.Size = new global::System.Drawing
                                                    .Size(629, 403);
            this.TabPage2.TabIndex = 1;
            this.TabPage2.Text = "Settings";
            this.TabPage2.UseVisualStyleBackColor = true;
            // 
            // TabControl2
            // 
            this.TabControl2.Controls.Add(this.TabPage3);
            this.TabControl2.Controls.Add(this.TabPage4);
            this.TabControl2.Dock = global::System.Windows.Forms.DockStyle.Fill;
            this.TabControl2.Location = new global::System.Drawing
                                                         .Point(3, 28);
            this.TabControl2.Name = "TabControl2";
            this.TabControl2.SelectedIndex = 0;
            this.TabControl2.Size = new global::System.Drawing
                                                      .Size(623, 372);
            this.TabControl2.TabIndex = 1;
            // 
            // TabPage3
            // 
            this.TabPage3.Controls.Add(this.GroupBox1);
            this.TabPage3.Location = new global::System.Drawing
                                                       .Point(
                                                           4, 22);
            this.TabPage3.Name = "TabPage3";
            this.TabPage3.Padding = new global::System.Windows.Forms
                                                       .Padding(
                                                           3);
            this.TabPage3.Size = new global::System.Drawing
                                                    .Size(615, 346);
            this.TabPage3.TabIndex = 0;
            this.TabPage3.Text = "Tranciver";
            this.TabPage3.UseVisualStyleBackColor = true;
            // 
            // GroupBox1
            // 
            this.GroupBox1.Controls.Add(this.Label4);
            this.GroupBox1.Controls.Add(this.Label3);
            this.GroupBox1.Controls.Add(this.Label2);
            this.GroupBox1.Controls.Add(this.TrackBar3);
            this.GroupBox1.Controls.Add(this.TrackBar2);
            this.GroupBox1.Controls.Add(this.TrackBar1);
            this.GroupBox1.Location = new global::System.Drawing
                                                        .Point(6, 6);
            this.GroupBox1.Name = "GroupBox1";
            this.GroupBox1.Size = new global::System.Drawing
                                                     .Size(200, 210);
            this.GroupBox1.TabIndex = 0;
            this.GroupBox1.TabStop = false;
            this.GroupBox1.Text = "Master Level";
            // 
            // Label4
            // 
            this.Label4.AutoSize = true;
            this.Label4.Font = new global::System.Drawing.Font(
                "Microsoft Sans Serif", 8.25F,
                global::System.Drawing.FontStyle.Bold,
                global::System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.Label4.ForeColor = global::System.Drawing.Color.Green;
            this.Label4.Location = new global::System.Drawing
                                                      .Point(74, 183);
            this.Label4.Name = "Label4";
            this.Label4.Size = new global::System.Drawing
                                                   .Size(14, 13);
            this.Label4.TabIndex = 5;
            this.Label4.Text = "0";
            // 
            // Label3
            // 
            this.Label3.AutoSize = true;
            this.Label3.Font = new global::System.Drawing.Font(
                "Microsoft Sans Serif", 8.25F,
                global::System.Drawing.FontStyle.Bold,
                global::System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.Label3.ForeColor = global::System.Drawing.Color.Blue;
            this.Label3.Location = new global::System.Drawing
                                                      .Point(26, 183);
            this.Label3.Name = "Label3";
            this.Label3.Size = new global::System.Drawing
                                                   .Size(14, 13);
            this.Label3.TabIndex = 4;
            this.Label3.Text = "0";
            // 
            // Label2
            // 
            this.Label2.AutoSize = true;
            this.Label2.Font = new global::System.Drawing.Font(
                "Microsoft Sans Serif", 8.25F,
                global::System.Drawing.FontStyle.Bold,
                global::System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.Label2.ForeColor = global::System.Drawing.Color.FromArgb(((int)(((byte)(192)))),
                ((int)(((byte)(0)))), ((int)(((byte)(0)))));
            this.Label2.Location = new global::System.Drawing
                                                      .Point(136, 183);
            this.Label2.Name = "Label2";
            this.Label2.Size = new global::System.Drawing
                                                   .Size(14, 13);
            this.Label2.TabIndex = 3;
            this.Label2.Text = "0";
            // 
            // TrackBar3
            // 
            this.TrackBar3.Location = new global::System.Drawing
                                                         .Point(111, 19);
            this.TrackBar3.Name = "TrackBar3";
            this.TrackBar3.Orientation = global::System.Windows.Forms
                                                       .Orientation.Vertical;
            this.TrackBar3.Size = new global::System.Drawing
                                                      .Size(45, 161);
            this.TrackBar3.TabIndex = 2;
            // 
            // TrackBar2
            // 
            this.TrackBar2.Location = new global::System.Drawing
                                                         .Point(63, 19);
            this.TrackBar2.Name = "TrackBar2";
            this.TrackBar2.Orientation = global::System.Windows.Forms
                                                       .Orientation.Vertical;
            this.TrackBar2.Size = new global::System.Drawing
                                                      .Size(45, 161);
            this.TrackBar2.TabIndex = 1;
            // 
            // TrackBar1
            // 
            this.TrackBar1.Location = new global::System.Drawing
                                                         .Point(15, 19);
            this.TrackBar1.Name = "TrackBar1";
            this.TrackBar1.Orientation = global::System.Windows.Forms
                                                       .Orientation.Vertical;
            this.TrackBar1.Size = new global::System.Drawing
                                                      .Size(45, 161);
            this.TrackBar1.TabIndex = 0;
            // 
            // TabPage4
            // 
            this.TabPage4.Location = new global::System.Drawing
                                                       .Point(
                                                           4, 22);
            this.TabPage4.Name = "TabPage4";
            this.TabPage4.Padding = new global::System.Windows.Forms
                                                       .Padding(
                                                           3);
            this.TabPage4.Size = new global::System.Drawing
                                                    .Size(615, 346);
            this.TabPage4.TabIndex = 1;
            this.TabPage4.Text = "TabPage4";
            this.TabPage4.UseVisualStyleBackColor = true;
            // 
            // ToolStrip1
            // 
            this.ToolStrip1.Items.AddRange(
                new global::System.Windows.Forms
                          .ToolStripItem[] {
                    this.ToolStripButton1,
                    this.ToolStripButton2,
                    this.ToolStripButton3
                });
            this.ToolStrip1.Location = new global::System.Drawing
                                                          .Point(3, 3);
            this.ToolStrip1.Name = "ToolStrip1";
            this.ToolStrip1.Size = new global::System.Drawing
                                                       .Size(623, 25);
            this.ToolStrip1.TabIndex = 0;
            this.ToolStrip1.Text = "ToolStrip1";
            // 
            // ToolStripButton1
            // 
            this.ToolStripButton1.DisplayStyle = global::System.Windows.Forms
                                                              .ToolStripItemDisplayStyle.Image;
            this.ToolStripButton1.Image =
                ((global::System.Drawing.Image)(resources.GetObject(
                    "ToolStripButton1.Image")));
            this.ToolStripButton1.ImageTransparentColor = global::System
                                                                     .Drawing.Color.Magenta;
            this.ToolStripButton1.Name = "ToolStripButton1";
            this.ToolStripButton1.Size = new global::System.Drawing
                                                            .Size(23, 22);
            this.ToolStripButton1.Text = "ToolStripButton1";
            // 
            // ToolStripButton2
            // 
            this.ToolStripButton2.DisplayStyle = global::System.Windows.Forms
                                                              .ToolStripItemDisplayStyle.Image;
            this.ToolStripButton2.Image =
                ((global::System.Drawing.Image)(resources.GetObject(
                    "ToolStripButton2.Image")));
            this.ToolStripButton2.ImageTransparentColor = global::System
                                                                     .Drawing.Color.Magenta;
            this.ToolStripButton2.Name = "ToolStripButton2";
            this.ToolStripButton2.Size = new global::System.Drawing
                                                            .Size(23, 22);
            this.ToolStripButton2.Text = "ToolStripButton2";
            // 
            // ToolStripButton3
            // 
            this.ToolStripButton3.DisplayStyle = global::System.Windows.Forms
                                                              .ToolStripItemDisplayStyle.Image;
            this.ToolStripButton3.Image =
                ((global::System.Drawing.Image)(resources.GetObject(
                    "ToolStripButton3.Image")));
            this.ToolStripButton3.ImageTransparentColor = global::System
                                                                     .Drawing.Color.Magenta;
            this.ToolStripButton3.Name = "ToolStripButton3";
            this.ToolStripButton3.Size = new global::System.Drawing
                                                            .Size(23, 22);
            this.ToolStripButton3.Text = "ToolStripButton3";
            // 
            // TabPage5
            // 
            this.TabPage5.BackColor = global::System.Drawing.Color.Black;
            this.TabPage5.Controls.Add(this.Button16);
            this.TabPage5.Controls.Add(this.Button15);
            this.TabPage5.Controls.Add(this.Button14);
            this.TabPage5.Controls.Add(this.Button13);
            this.TabPage5.Controls.Add(this.Button12);
            this.TabPage5.Controls.Add(this.Button11);
            this.TabPage5.Controls.Add(this.ShapeContainer2);
            this.TabPage5.ForeColor = global::System.Drawing.Color.Blue;
            this.TabPage5.Location = new global::System.Drawing
                                                       .Point(
                                                           4, 22);
            this.TabPage5.Name = "TabPage5";
            this.TabPage5.Padding = new global::System.Windows.Forms
                                                       .Padding(
                                                           3);
            this.TabPage5.Size = new global::System.Drawing
                                                    .Size(629, 403);
            this.TabPage5.TabIndex = 2;
            this.TabPage5.Text = "Tranvier Network";
            // 
            // Button16
            // 
            this.Button16.BackColor = global::System.Drawing.Color.Lime;
            this.Button16.FlatAppearance.BorderSize = 0;
            this.Button16.FlatStyle = global::System.Windows.Forms.FlatStyle
                                                                  .Flat;
            this.Button16.ForeColor = global::System.Drawing.Color.Black;
            this.Button16.Location = new global::System.Drawing
                                                        .Point(6, 126);
            this.Button16.Name = "Button16";
            this.Button16.Size = new global::System.Drawing
                                                     .Size(75, 65);
            this.Button16.TabIndex = 5;
            this.Button16.Text = "Rauhes Haus";
            this.Button16.UseVisualStyleBackColor = false;
            // 
            // Button15
            // 
            this.Button15.BackColor = global::System.Drawing.Color.Lime;
            this.Button15.FlatAppearance.BorderSize = 0;
            this.Button15.FlatStyle = global::System.Windows.Forms.FlatStyle
                                                                  .Flat;
            this.Button15.ForeColor = global::System.Drawing.Color.Black;
            this.Button15.Location = new global::System.Drawing
                                                        .Point(535, 200);
            this.Button15.Name = "Button15";
            this.Button15.Size = new global::System.Drawing
                                                     .Size(75, 65);
            this.Button15.TabIndex = 4;
            this.Button15.Text = "NTSA";
            this.Button15.UseVisualStyleBackColor = false;
            // 
            // Button14
            // 
            this.Button14.BackColor = global::System.Drawing.Color.Lime;
            this.Button14.FlatAppearance.BorderSize = 0;
            this.Button14.FlatStyle = global::System.Windows.Forms.FlatStyle
                                                                  .Flat;
            this.Button14.ForeColor = global::System.Drawing.Color.Black;
            this.Button14.Location = new global::System.Drawing
                                                        .Point(425, 126);
            this.Button14.Name = "Button14";
            this.Button14.Size = new global::System.Drawing
                                                     .Size(75, 65);
            this.Button14.TabIndex = 3;
            this.Button14.Text = "Maple Ring";
            this.Button14.UseVisualStyleBackColor = false;
            // 
            // Button13
            // 
            this.Button13.BackColor = global::System.Drawing.Color.Lime;
            this.Button13.FlatAppearance.BorderSize = 0;
            this.Button13.FlatStyle = global::System.Windows.Forms.FlatStyle
                                                                  .Flat;
            this.Button13.ForeColor = global::System.Drawing.Color.Black;
            this.Button13.Location = new global::System.Drawing
                                                        .Point(119, 200);
            this.Button13.Name = "Button13";
            this.Button13.Size = new global::System.Drawing
                                                     .Size(75, 65);
            this.Button13.TabIndex = 2;
            this.Button13.Text = "Sample Lane-6";
            this.Button13.UseVisualStyleBackColor = false;
            // 
            // Button12
            // 
            this.Button12.BackColor = global::System.Drawing.Color.Lime;
            this.Button12.FlatAppearance.BorderSize = 0;
            this.Button12.FlatStyle = global::System.Windows.Forms.FlatStyle
                                                                  .Flat;
            this.Button12.ForeColor = global::System.Drawing.Color.Black;
            this.Button12.Location = new global::System.Drawing
                                                        .Point(294, 126);
            this.Button12.Name = "Button12";
            this.Button12.Size = new global::System.Drawing
                                                     .Size(75, 65);
            this.Button12.TabIndex = 1;
            this.Button12.Text = "Example Road 14";
            this.Button12.UseVisualStyleBackColor = false;
            // 
            // Button11
            // 
            this.Button11.BackColor = global::System.Drawing.Color.Lime;
            this.Button11.FlatAppearance.BorderSize = 0;
            this.Button11.FlatStyle = global::System.Windows.Forms.FlatStyle
                                                                  .Flat;
            this.Button11.ForeColor = global::System.Drawing.Color.Black;
            this.Button11.Location = new global::System.Drawing
                                                        .Point(294, 35);
            this.Button11.Name = "Button11";
            this.Button11.Size = new global::System.Drawing
                                                     .Size(75, 65);
            this.Button11.TabIndex = 0;
            this.Button11.Text = "Velvevia";
            this.Button11.UseVisualStyleBackColor = false;
            // 
            // ShapeContainer2
            // 
            this.ShapeContainer2.Location = new global::System.Drawing
                                                                  .Point(
                                                                      3, 3);
            this.ShapeContainer2.Margin = new global::System.Windows.Forms
                                                            .Padding(0);
            this.ShapeContainer2.Name = "ShapeContainer2";
            this.ShapeContainer2.Shapes.AddRange(
                new global::Microsoft.VisualBasic.PowerPacks.Shape[] {
                    this.LineShape10,
                    this.LineShape9,
                    this.LineShape8,
                    this.LineShape7,
                    this.LineShape6
                });
            this.ShapeContainer2.Size = new global::System.Drawing
                                                          .Size(623, 397);
            this.ShapeContainer2.TabIndex = 6;
            this.ShapeContainer2.TabStop = false;
            // 
            // LineShape10
            // 
            this.LineShape10.BorderColor = global::System.Drawing.Color
                                                            .FromArgb(192, 0,
                                                                      192);
            this.LineShape10.Name = "LineShape10";
            this.LineShape10.X1 = 128;
            this.LineShape10.X2 = 38;
            this.LineShape10.Y1 = 231;
            this.LineShape10.Y2 = 171;
            // 
            // LineShape9
            // 
            this.LineShape9.BorderColor = global::System.Drawing.Color
                                                           .FromArgb(192, 0,
                                                                     192);
            this.LineShape9.Name = "LineShape9";
            this.LineShape9.X1 = 477;
            this.LineShape9.X2 = 551;
            this.LineShape9.Y1 = 177;
            this.LineShape9.Y2 = 249;
            // 
            // LineShape8
            // 
            this.LineShape8.BorderColor = global::System.Drawing.Color
                                                           .FromArgb(192, 0,
                                                                     192);
            this.LineShape8.Name = "LineShape8";
            this.LineShape8.X1 = 311;
            this.LineShape8.X2 = 454;
            this.LineShape8.Y1 = 176;
            this.LineShape8.Y2 = 176;
            // 
            // LineShape7
            // 
            this.LineShape7.BorderColor = global::System.Drawing.Color
                                                           .FromArgb(192, 0,
                                                                     192);
            this.LineShape7.Name = "LineShape7";
            this.LineShape7.X1 = 311;
            this.LineShape7.X2 = 176;
            this.LineShape7.Y1 = 176;
            this.LineShape7.Y2 = 216;
            // 
            // LineShape6
            // 
            this.LineShape6.BorderColor = global::System.Drawing.Color
                                                           .FromArgb(192, 0,
                                                                     192);
            this.LineShape6.Name = "LineShape6";
            this.LineShape6.X1 = 329;
            this.LineShape6.X2 = 329;
            this.LineShape6.Y1 = 90;
            this.LineShape6.Y2 = 135;
            // 
            // TabPage6
            // 
            this.TabPage6.BackColor = global::System.Drawing.Color.Black;
            this.TabPage6.Controls.Add(this.Button23);
            this.TabPage6.Controls.Add(this.Button22);
            this.TabPage6.Controls.Add(this.Button21);
            this.TabPage6.Controls.Add(this.Button20);
            this.TabPage6.Controls.Add(this.Button19);
            this.TabPage6.Controls.Add(this.Button18);
            this.TabPage6.Controls.Add(this.Button17);
            this.TabPage6.Controls.Add(this.ShapeContainer3);
            this.TabPage6.Location = new global::System.Drawing
                                                       .Point(
                                                           4, 22);
            this.TabPage6.Name = "TabPage6";
            this.TabPage6.Padding = new global::System.Windows.Forms
                                                       .Padding(
                                                           3);
            this.TabPage6.Size = new global::System.Drawing
                                                    .Size(629, 403);
            this.TabPage6.TabIndex = 3;
            this.TabPage6.Text = "Doe / Ware House Cub";
            // 
            // Button23
            // 
            this.Button23.BackColor = global::System.Drawing.Color.Lime;
            this.Button23.FlatAppearance.BorderSize = 0;
            this.Button23.FlatStyle = global::System.Windows.Forms.FlatStyle
                                                                  .Flat;
            this.Button23.ForeColor = global::System.Drawing.Color.Black;
            this.Button23.Location = new global::System.Drawing
                                                        .Point(126, 264);
            this.Button23.Name = "Button23";
            this.Button23.Size = new global::System.Drawing
                                                     .Size(38, 29);
            this.Button23.TabIndex = 9;
            this.Button23.Text = "L1";
            this.Button23.UseVisualStyleBackColor = false;
            // 
            // Button22
            // 
            this.Button22.BackColor = global::System.Drawing.Color.Lime;
            this.Button22.FlatAppearance.BorderSize = 0;
            this.Button22.FlatStyle = global::System.Windows.Forms.FlatStyle
                                                                  .Flat;
            this.Button22.ForeColor = global::System.Drawing.Color.Black;
            this.Button22.Location = new global::System.Drawing
                                                        .Point(260, 368);
            this.Button22.Name = "Button22";
            this.Button22.Size = new global::System.Drawing
                                                     .Size(38, 29);
            this.Button22.TabIndex = 8;
            this.Button22.Text = "T1";
            this.Button22.UseVisualStyleBackColor = false;
            // 
            // Button21
            // 
            this.Button21.BackColor = global::System.Drawing.Color.Lime;
            this.Button21.FlatAppearance.BorderSize = 0;
            this.Button21.FlatStyle = global::System.Windows.Forms.FlatStyle
                                                                  .Flat;
            this.Button21.ForeColor = global::System.Drawing.Color.Black;
            this.Button21.Location = new global::System.Drawing
                                                        .Point(393, 285);
            this.Button21.Name = "Button21";
            this.Button21.Size = new global::System.Drawing
                                                     .Size(38, 29);
            this.Button21.TabIndex = 7;
            this.Button21.Text = "X1";
            this.Button21.UseVisualStyleBackColor = false;
            // 
            // Button20
            // 
            this.Button20.BackColor = global::System.Drawing.Color.Lime;
            this.Button20.FlatAppearance.BorderSize = 0;
            this.Button20.FlatStyle = global::System.Windows.Forms.FlatStyle
                                                                  .Flat;
            this.Button20.ForeColor = global::System.Drawing.Color.Black;
            this.Button20.Location = new global::System.Drawing
                                                        .Point(393, 124);
            this.Button20.Name = "Button20";
            this.Button20.Size = new global::System.Drawing
                                                     .Size(38, 29);
            this.Button20.TabIndex = 6;
            this.Button20.Text = "Z1";
            this.Button20.UseVisualStyleBackColor = false;
            // 
            // Button19
            // 
            this.Button19.BackColor = global::System.Drawing.Color.Lime;
            this.Button19.FlatAppearance.BorderSize = 0;
            this.Button19.FlatStyle = global::System.Windows.Forms.FlatStyle
                                                                  .Flat;
            this.Button19.ForeColor = global::System.Drawing.Color.Black;
            this.Button19.Location = new global::System.Drawing
                                                        .Point(126, 83);
            this.Button19.Name = "Button19";
            this.Button19.Size = new global::System.Drawing
                                                     .Size(38, 29);
            this.Button19.TabIndex = 5;
            this.Button19.Text = "H1";
            this.Button19.UseVisualStyleBackColor = false;
            // 
            // Button18
            // 
            this.Button18.BackColor = global::System.Drawing.Color.Lime;
            this.Button18.FlatAppearance.BorderSize = 0;
            this.Button18.FlatStyle = global::System.Windows.Forms.FlatStyle
                                                                  .Flat;
            this.Button18.ForeColor = global::System.Drawing.Color.Black;
            this.Button18.Location = new global::System.Drawing
                                                        .Point(260, 208);
            this.Button18.Name = "Button18";
            this.Button18.Size = new global::System.Drawing
                                                     .Size(38, 29);
            this.Button18.TabIndex = 4;
            this.Button18.Text = "W1";
            this.Button18.UseVisualStyleBackColor = false;
            // 
            // Button17
            // 
            this.Button17.BackColor = global::System.Drawing.Color.Lime;
            this.Button17.FlatAppearance.BorderSize = 0;
            this.Button17.FlatStyle = global::System.Windows.Forms.FlatStyle
                                                                  .Flat;
            this.Button17.ForeColor = global::System.Drawing.Color.Black;
            this.Button17.Location = new global::System.Drawing
                                                        .Point(272, 6);
            this.Button17.Name = "Button17";
            this.Button17.Size = new global::System.Drawing
                                                     .Size(38, 29);
            this.Button17.TabIndex = 3;
            this.Button17.Text = "J1";
            this.Button17.UseVisualStyleBackColor = false;
            // 
            // ShapeContainer3
            // 
            this.ShapeContainer3.Location = new global::System.Drawing
                                                                  .Point(
                                                                      3, 3);
            this.ShapeContainer3.Margin = new global::System.Windows.Forms
                                                            .Padding(0);
            this.ShapeContainer3.Name = "ShapeContainer3";
            this.ShapeContainer3.Shapes.AddRange(
                new global::Microsoft.VisualBasic.PowerPacks.Shape[] {
                    this.LineShape19,
                    this.LineShape18,
                    this.LineShape17,
                    this.LineShape16,
                    this.LineShape15,
                    this.LineShape14,
                    this.LineShape13,
                    this.LineShape12,
                    this.LineShape11
                });
            this.ShapeContainer3.Size = new global::System.Drawing
                                                          .Size(623, 397);
            this.ShapeContainer3.TabIndex = 0;
            this.ShapeContainer3.TabStop = false;
            // 
            // LineShape19
            // 
            this.LineShape19.BorderColor = global::System.Drawing.Color
                                                            .FromArgb(192, 0,
                                                                      192);
            this.LineShape19.Name = "LineShape19";
            this.LineShape19.X1 = 414;
            this.LineShape19.X2 = 278;
            this.LineShape19.Y1 = 297;
            this.LineShape19.Y2 = 390;
            // 
            // LineShape18
            // 
            this.LineShape18.BorderColor = global::System.Drawing.Color
                                                            .FromArgb(192, 0,
                                                                      192);
            this.LineShape18.Name = "LineShape18";
            this.LineShape18.X1 = 146;
            this.LineShape18.X2 = 278;
            this.LineShape18.Y1 = 282;
            this.LineShape18.Y2 = 395;
            // 
            // LineShape17
            // 
            this.LineShape17.BorderColor = global::System.Drawing.Color
                                                            .FromArgb(192, 0,
                                                                      192);
            this.LineShape17.Name = "LineShape17";
            this.LineShape17.X1 = 269;
            this.LineShape17.X2 = 274;
            this.LineShape17.Y1 = 219;
            this.LineShape17.Y2 = 392;
            // 
            // LineShape16
            // 
            this.LineShape16.BorderColor = global::System.Drawing.Color
                                                            .FromArgb(192, 0,
                                                                      192);
            this.LineShape16.Name = "LineShape16";
            this.LineShape16.X1 = 142;
            this.LineShape16.X2 = 146;
            this.LineShape16.Y1 = 96;
            this.LineShape16.Y2 = 284;
            // 
            // LineShape15
            // 
            this.LineShape15.BorderColor = global::System.Drawing.Color
                                                            .FromArgb(192, 0,
                                                                      192);
            this.LineShape15.Name = "LineShape15";
            this.LineShape15.X1 = 411;
            this.LineShape15.X2 = 411;
            this.LineShape15.Y1 = 133;
            this.LineShape15.Y2 = 298;
            // 
            // LineShape14
            // 
            this.LineShape14.BorderColor = global::System.Drawing.Color
                                                            .FromArgb(192, 0,
                                                                      192);
            this.LineShape14.Name = "LineShape14";
            this.LineShape14.X1 = 144;
            this.LineShape14.X2 = 269;
            this.LineShape14.Y1 = 96;
            this.LineShape14.Y2 = 222;
            // 
            // LineShape13
            // 
            this.LineShape13.BorderColor = global::System.Drawing.Color
                                                            .FromArgb(192, 0,
                                                                      192);
            this.LineShape13.Name = "LineShape13";
            this.LineShape13.X1 = 411;
            this.LineShape13.X2 = 267;
            this.LineShape13.Y1 = 133;
            this.LineShape13.Y2 = 221;
            // 
            // LineShape12
            // 
            this.LineShape12.BorderColor = global::System.Drawing.Color
                                                            .FromArgb(192, 0,
                                                                      192);
            this.LineShape12.Name = "LineShape12";
            this.LineShape12.X1 = 295;
            this.LineShape12.X2 = 412;
            this.LineShape12.Y1 = 11;
            this.LineShape12.Y2 = 133;
            // 
            // LineShape11
            // 
            this.LineShape11.BorderColor = global::System.Drawing.Color
                                                            .FromArgb(192, 0,
                                                                      192);
            this.LineShape11.Name = "LineShape11";
            this.LineShape11.X1 = 294;
            this.LineShape11.X2 = 142;
            this.LineShape11.Y1 = 10;
            this.LineShape11.Y2 = 96;
            // 
            // ValrebexQuavevoCX1Main
            // 
            this.AutoScaleDimensions = new global::System.Drawing
                                                          .SizeF(6F,
                                                                 13F);
            this.AutoScaleMode = global::System.Windows.Forms.AutoScaleMode
                                                           .Font;
            this.ClientSize = new global::System.Drawing
                                                 .Size(637, 429);
            this.Controls.Add(this.TabControl1);
            this.FormBorderStyle = global::System.Windows.Forms
                                                 .FormBorderStyle
                                                 .FixedDialog;
            this.MaximizeBox = false;
            this.MinimizeBox = false;
            this.Name = "ValrebexQuavevoCX1Main";
            this.ShowInTaskbar = false;
            this.StartPosition = global::System.Windows.Forms
                                                .FormStartPosition
                                                .CenterParent;
            this.Text = "Quavevo Main Controll Programm";
            this.TabControl1.ResumeLayout(false);
            this.TabPage1.ResumeLayout(false);
            this.Panel2.ResumeLayout(false);
            this.Panel2.PerformLayout();
            this.Panel1.ResumeLayout(false);
            this.TabPage2.ResumeLayout(false);
            this.TabPage2.PerformLayout();
            this.TabControl2.ResumeLayout(false);
            this.TabPage3.ResumeLayout(false);
            this.GroupBox1.ResumeLayout(false);
            this.GroupBox1.PerformLayout();
            ((global::System.ComponentModel.ISupportInitialize)
                this.TrackBar3).EndInit();
            ((global::System.ComponentModel.ISupportInitialize)
                this.TrackBar2).EndInit();
            ((global::System.ComponentModel.ISupportInitialize)
                this.TrackBar1).EndInit();
            this.ToolStrip1.ResumeLayout(false);
            this.ToolStrip1.PerformLayout();
            this.TabPage5.ResumeLayout(false);
            this.TabPage6.ResumeLayout(false);
            this.ResumeLayout(false);
        }
    }
}
