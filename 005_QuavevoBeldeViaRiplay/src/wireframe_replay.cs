/*
 * Runs a small fixed-size console dialog. When Enter is pressed, the typed line goes to a
 * WireframeRiplay engine created in the constructor, and the string it returns is added to the
 * list box; "#cls" clears both controls instead. The engine's Aktion event is routed back to the
 * form and can switch it to a dark colour scheme. Property setters attach and detach event
 * handlers whenever a control or the engine is assigned. Each new instance is recorded in a shared
 * weak-reference list.
 */
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Diagnostics;
using System.Drawing;
using System.Runtime.CompilerServices;
using System.Windows.Forms;

namespace Quavevo.BeldeVia.Riplay
{
    [DesignerGenerated()]
    public class wireframe_replay : Form
    {
        // REM Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.

        public wireframe_replay()
        {
            __ENCAddToList(this);
            WireFrame = new Quavevo.BeldeVia.riplay_wireframe.WireframeRiplay();
            this.InitializeComponent();
        }

        /// <summary>
        /// This list is shared by all instances. Weak references let a form be collected while it
        /// is still listed, and dead entries are pruned only when the list is full.
        /// </summary>
        private static List<WeakReference> __ENCList = new List<WeakReference>();

        [DebuggerNonUserCode()]
        private static void __ENCAddToList(object value)
        {
            lock (__ENCList)
            {
                // Compaction runs only when the next Add would grow the list. A new list has Count
                // and Capacity both 0, so the first call also enters here, with count at -1 and a
                // loop that does not run.
                if (__ENCList.Count == __ENCList.Capacity)
                {
                    int i = 0;
                    int count = checked(__ENCList.Count - 1);
                    // Live references are shifted down to index i and keep their order; for
                    // example, four entries where only indices 1 and 3 are alive end up at 0 and
                    // 1, leaving i at 2.
                    for (int k = i; k <= count; k++)
                    {
                        WeakReference w = __ENCList[k];
                        if (w.IsAlive)
                        {
                            if (k != i)
                                __ENCList[i] = __ENCList[k];
                            i = checked(i + 1);
                        }
                    }
                    // The dead tail from i onward is dropped and the capacity is trimmed to the
                    // survivors, so in that example the list holds two entries before the Add.
                    __ENCList.RemoveRange(i, checked(__ENCList.Count - i));
                    __ENCList.Capacity = __ENCList.Count;
                }
                __ENCList.Add(new WeakReference(RuntimeHelpers.GetObjectValue(value)));
            }
        }

        [DebuggerNonUserCode()]
        protected override void Dispose(bool disposing)
        {
            // base.Dispose sits in finally so the form itself is released even if disposing the
            // designer container throws. The container is touched only on an explicit dispose.
            try
            {
                if (disposing && components is object)
                {
                    components.Dispose();
                }
            }
            finally
            {
                base.Dispose(disposing);
            }
        }

        // REM Wird vom Windows Form-Designer benötigt.
        private System.ComponentModel.IContainer components;

        // REM Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
        // REM Sie kann mit dem Windows Form-Designer modifiziert werden.
        // REM Verwenden Sie nicht den Code-Editor zur Bearbeitung.
        [DebuggerStepThrough()]
        private void InitializeComponent()
        {
            PictureBox1 = new PictureBox();
            ListBox1 = new ListBox();
            RichTextBox1 = new RichTextBox();
            ((ISupportInitialize)PictureBox1).BeginInit();
            SuspendLayout();
            PictureBox1.Image = Quavevo.BeldeVia.Riplay.My.Resources.Resources.logo;
            PictureBox1.Location = new Point(12, 12);
            PictureBox1.Name = "PictureBox1";
            PictureBox1.Size = new Size(212, 73);
            PictureBox1.SizeMode = PictureBoxSizeMode.AutoSize;
            PictureBox1.TabIndex = 0;
            PictureBox1.TabStop = false;
            ListBox1.Font = new Font("Consolas", 8.25f, FontStyle.Bold);
            ListBox1.FormattingEnabled = true;
            ListBox1.Location = new Point(12, 104);
            ListBox1.Name = "ListBox1";
            ListBox1.Size = new Size(580, 342);
            ListBox1.TabIndex = 1;
            RichTextBox1.BackColor = Color.White;
            RichTextBox1.BorderStyle = BorderStyle.None;
            RichTextBox1.Font = new Font("Consolas", 8.25f, FontStyle.Bold, GraphicsUnit.Point, (byte)0);
            RichTextBox1.ForeColor = Color.Black;
            RichTextBox1.Location = new Point(12, 452);
            RichTextBox1.Name = "RichTextBox1";
            RichTextBox1.Size = new Size(580, 62);
            RichTextBox1.TabIndex = 2;
            RichTextBox1.Text = "";
            AutoScaleDimensions = new SizeF(6f, 13f);
            AutoScaleMode = AutoScaleMode.Font;
            BackColor = Color.White;
            ClientSize = new Size(620, 526);
            Controls.Add(RichTextBox1);
            Controls.Add(ListBox1);
            Controls.Add(PictureBox1);
            FormBorderStyle = FormBorderStyle.FixedDialog;
            MaximizeBox = false;
            MinimizeBox = false;
            Name = "wireframe_replay";
            ShowInTaskbar = false;
            StartPosition = FormStartPosition.CenterParent;
            Text = "Riplay Console";
            ((ISupportInitialize)PictureBox1).EndInit();
            ResumeLayout(false);
            PerformLayout();
        }

        internal virtual PictureBox PictureBox1
        {
            [DebuggerNonUserCode()]
            get
            {
                return _PictureBox1;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            [DebuggerNonUserCode()]
            set
            {
                _PictureBox1 = value;
            }
        }

        private PictureBox _PictureBox1;
        internal virtual ListBox ListBox1
        {
            [DebuggerNonUserCode()]
            get
            {
                return _ListBox1;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            [DebuggerNonUserCode()]
            set
            {
                _ListBox1 = value;
            }
        }

        private ListBox _ListBox1;
        internal virtual RichTextBox RichTextBox1
        {
            [DebuggerNonUserCode()]
            get
            {
                return _RichTextBox1;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            [DebuggerNonUserCode()]
            set
            {
                // The handler is removed from the old control before the new one is stored, so
                // swapping the control never leaves it firing on the old box or attached twice.
                KeyEventHandler handler = RichTextBox1_KeyDown;
                if (_RichTextBox1 is object)
                {
                    _RichTextBox1.KeyDown -= handler;
                }

                _RichTextBox1 = value;
                if (_RichTextBox1 is object)
                {
                    _RichTextBox1.KeyDown += handler;
                }
            }
        }

        private RichTextBox _RichTextBox1;
        private void OK_Button_Click(object sender, EventArgs e)
        {
            // Setting DialogResult before Close makes ShowDialog return OK to its caller.
            this.DialogResult = DialogResult.OK;
            this.Close();
        }

        private void Cancel_Button_Click(object sender, EventArgs e)
        {
            this.DialogResult = DialogResult.Cancel;
            this.Close();
        }

        protected virtual Quavevo.BeldeVia.riplay_wireframe.WireframeRiplay WireFrame
        {
            [DebuggerNonUserCode()]
            get
            {
                return _WireFrame;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            [DebuggerNonUserCode()]
            set
            {
                // WithEvents: the engine's Aktion is handled by WireFrame_Aktion.
                if (_WireFrame is object)
                {
                    _WireFrame.Aktion -= WireFrame_Aktion;
                }

                _WireFrame = value;
                if (_WireFrame is object)
                {
                    _WireFrame.Aktion += WireFrame_Aktion;
                }
            }
        }

        private Quavevo.BeldeVia.riplay_wireframe.WireframeRiplay _WireFrame;

        private void RichTextBox1_KeyDown(object sender, KeyEventArgs e)
        {
            if (e.KeyValue == 13)
            {
                // Suppressing the key press stops Enter from inserting a line break, so the text
                // sent holds only what was typed.
                e.SuppressKeyPress = true;
                // With false the comparison is binary, so only the exact, case-sensitive "#cls"
                // clears the console.
                if (Operators.CompareString(RichTextBox1.Text, "#cls", false) == 0)
                {
                    RichTextBox1.Clear();
                    ListBox1.Items.Clear();
                }
                else
                {
                    ListBox1.Items.Add(WireFrame.InterAktion(RichTextBox1.Text, "zn-gong"));
                    RichTextBox1.Clear();
                }
            }
        }

        private void WireFrame_Aktion(string Type)
        {
            // A null Type becomes an empty string and matches no case, and any value other than
            // "0" is ignored.
            switch (Type ?? "")
            {
                case "0":
                    {
                        ListBox1.BackColor = Color.Black;
                        ListBox1.ForeColor = Color.Lime;
                        RichTextBox1.ForeColor = Color.Blue;
                        RichTextBox1.BackColor = Color.Black;
                        break;
                    }
            }
        }
    }
}
