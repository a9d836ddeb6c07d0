using System;
using System.Diagnostics;
using System.Drawing;
using System.IO;
using System.Runtime.CompilerServices;
using System.Windows.Forms;
using Microsoft.VisualBasic.CompilerServices;

namespace Quavevo.Compatiblity.MG4E
{
	[global::Microsoft.VisualBasic.CompilerServices.DesignerGenerated]
	public class Dialog1 : global::System.Windows.Forms.Form
	{
		private global::System.ComponentModel.IContainer components;
		private ProgressBar _ProgressBar1;
		private Label _Label1;
		private Timer _Timer1;
		private Panel _Panel1;
		private TabControl _TabControl1;
		private TabPage _TabPage1;
		private TabPage _TabPage2;
		private GroupBox _GroupBox1;
		private Label _Label4;
		private Label _Label3;
		private Label _Label2;
		private GroupBox _GroupBox3;
		private Label _Label10;
		private Label _Label9;
		private Label _Label8;
		private GroupBox _GroupBox2;
		private Label _Label7;
		private Label _Label6;
		private Label _Label5;
		private Label _Label11;
		protected string MyFille;
		private StreamReader _FilleConnector;
		private string FilleData;
		protected int Pim;
		protected int last;
		protected uint CasLecteryLineCounter;
		protected const string MessageBoxTitle = "Quavevo Systems";
		protected int mod1;
		protected int init_red;
		protected int init_green;
		protected int init_blue;
		protected int mi1;
		protected int mi2;
		protected int mi3;

		//Form overrides dispose to clean up the component list.
		[DebuggerNonUserCode]
		protected override void Dispose(bool disposing)
		{
			try
			{
				if (disposing && components != null)
				{
					components.Dispose();
				}
			}
			finally
			{
				base.Dispose(disposing);
			}
		}

		[DebuggerStepThrough]
		private void InitializeComponent()
		{
			components = new global::System.ComponentModel.Container();
			ProgressBar1 = new global::System.Windows.Forms.ProgressBar();
			Label1 = new global::System.Windows.Forms.Label();
			Timer1 = new global::System.Windows.Forms.Timer(components);
			Panel1 = new global::System.Windows.Forms.Panel();
			TabControl1 = new global::System.Windows.Forms.TabControl();
			TabPage1 = new global::System.Windows.Forms.TabPage();
			TabPage2 = new global::System.Windows.Forms.TabPage();
			GroupBox3 = new global::System.Windows.Forms.GroupBox();
			Label10 = new global::System.Windows.Forms.Label();
			Label9 = new global::System.Windows.Forms.Label();
			Label8 = new global::System.Windows.Forms.Label();
			GroupBox2 = new global::System.Windows.Forms.GroupBox();
			Label7 = new global::System.Windows.Forms.Label();
			Label6 = new global::System.Windows.Forms.Label();
			Label5 = new global::System.Windows.Forms.Label();
			GroupBox1 = new global::System.Windows.Forms.GroupBox();
			Label4 = new global::System.Windows.Forms.Label();
			Label3 = new global::System.Windows.Forms.Label();
			Label2 = new global::System.Windows.Forms.Label();
			Label11 = new global::System.Windows.Forms.Label();
			Panel1.SuspendLayout();
			TabControl1.SuspendLayout();
			TabPage1.SuspendLayout();
			TabPage2.SuspendLayout();
			GroupBox3.SuspendLayout();
			GroupBox2.SuspendLayout();
			GroupBox1.SuspendLayout();
			SuspendLayout();
			//ProgressBar1
			//
			global::System.Windows.Forms.ProgressBar obj = ProgressBar1;
			Point location = new Point(12, 23);
			obj.Location = location;
			ProgressBar1.Name = "ProgressBar1";
			global::System.Windows.Forms.ProgressBar obj2 = ProgressBar1;
			Size size = new Size(296, 23);
			obj2.Size = size;
			ProgressBar1.TabIndex = 0;
			//Label1
			//
			Label1.AutoSize = true;
			Label1.Font = new global::System.Drawing.Font("Tahoma", 72f, FontStyle.Bold, GraphicsUnit.Point, 0);
			global::System.Windows.Forms.Label obj3 = Label1;
			location = new Point(72, 41);
			obj3.Location = location;
			Label1.Name = "Label1";
			global::System.Windows.Forms.Label obj4 = Label1;
			size = new Size(231, 116);
			obj4.Size = size;
			Label1.TabIndex = 1;
			Label1.Text = "{0}";
			//Timer1
			//
			Timer1.Enabled = true;
			Timer1.Interval = 1;
			//Panel1
			//
			Panel1.Controls.Add(Label11);
			Panel1.Controls.Add(Label1);
			global::System.Windows.Forms.Panel obj5 = Panel1;
			location = new Point(3, 6);
			obj5.Location = location;
			Panel1.Name = "Panel1";
			global::System.Windows.Forms.Panel obj6 = Panel1;
			size = new Size(394, 221);
			obj6.Size = size;
			Panel1.TabIndex = 2;
			//TabControl1
			//
			TabControl1.Controls.Add(TabPage1);
			TabControl1.Controls.Add(TabPage2);
			global::System.Windows.Forms.TabControl obj7 = TabControl1;
			location = new Point(12, 52);
			obj7.Location = location;
			TabControl1.Name = "TabControl1";
			TabControl1.SelectedIndex = 0;
			global::System.Windows.Forms.TabControl obj8 = TabControl1;
			size = new Size(411, 262);
			obj8.Size = size;
			TabControl1.TabIndex = 3;
			//TabPage1
			//
			TabPage1.Controls.Add(Panel1);
			global::System.Windows.Forms.TabPage obj9 = TabPage1;
			location = new Point(4, 22);
			obj9.Location = location;
			TabPage1.Name = "TabPage1";
			global::System.Windows.Forms.TabPage obj10 = TabPage1;
			global::System.Windows.Forms.Padding padding = new global::System.Windows.Forms.Padding(3);
			obj10.Padding = padding;
			global::System.Windows.Forms.TabPage obj11 = TabPage1;
			size = new Size(403, 236);
			obj11.Size = size;
			TabPage1.TabIndex = 0;
			TabPage1.Text = "Main";
			TabPage1.UseVisualStyleBackColor = true;
			//TabPage2
			//
			TabPage2.Controls.Add(GroupBox3);
			TabPage2.Controls.Add(GroupBox2);
			TabPage2.Controls.Add(GroupBox1);
			global::System.Windows.Forms.TabPage obj12 = TabPage2;
			location = new Point(4, 22);
			obj12.Location = location;
			TabPage2.Name = "TabPage2";
			global::System.Windows.Forms.TabPage obj13 = TabPage2;
			padding = new global::System.Windows.Forms.Padding(3);
			obj13.Padding = padding;
			global::System.Windows.Forms.TabPage obj14 = TabPage2;
			size = new Size(403, 236);
			obj14.Size = size;
			TabPage2.TabIndex = 1;
			TabPage2.Text = "Frame";
			TabPage2.UseVisualStyleBackColor = true;
			//GroupBox3
			//
			GroupBox3.Controls.Add(Label10);
			GroupBox3.Controls.Add(Label9);
			GroupBox3.Controls.Add(Label8);
			global::System.Windows.Forms.GroupBox obj15 = GroupBox3;
			location = new Point(327, 6);
			obj15.Location = location;
			GroupBox3.Name = "GroupBox3";
			global::System.Windows.Forms.GroupBox obj16 = GroupBox3;
			size = new Size(70, 100);
			obj16.Size = size;
			GroupBox3.TabIndex = 2;
			GroupBox3.TabStop = false;
			GroupBox3.Text = "Hit";
			//Label10
			//
			Label10.AutoSize = true;
			Label10.ForeColor = Color.DarkRed;
			global::System.Windows.Forms.Label obj17 = Label10;
			location = new Point(6, 50);
			obj17.Location = location;
			Label10.Name = "Label10";
			global::System.Windows.Forms.Label obj18 = Label10;
			size = new Size(48, 13);
			obj18.Size = size;
			Label10.TabIndex = 5;
			Label10.Text = "00000x0";
			//Label9
			//
			Label9.AutoSize = true;
			Label9.ForeColor = Color.Gray;
			global::System.Windows.Forms.Label obj19 = Label9;
			location = new Point(6, 73);
			obj19.Location = location;
			Label9.Name = "Label9";
			global::System.Windows.Forms.Label obj20 = Label9;
			size = new Size(48, 13);
			obj20.Size = size;
			Label9.TabIndex = 4;
			Label9.Text = "00000x0";
			//Label8
			//
			Label8.AutoSize = true;
			Label8.ForeColor = Color.Gray;
			global::System.Windows.Forms.Label obj21 = Label8;
			location = new Point(6, 26);
			obj21.Location = location;
			Label8.Name = "Label8";
			global::System.Windows.Forms.Label obj22 = Label8;
			size = new Size(48, 13);
			obj22.Size = size;
			Label8.TabIndex = 3;
			Label8.Text = "00000x0";
			//GroupBox2
			//
			GroupBox2.Controls.Add(Label7);
			GroupBox2.Controls.Add(Label6);
			GroupBox2.Controls.Add(Label5);
			global::System.Windows.Forms.GroupBox obj23 = GroupBox2;
			location = new Point(212, 6);
			obj23.Location = location;
			GroupBox2.Name = "GroupBox2";
			global::System.Windows.Forms.GroupBox obj24 = GroupBox2;
			size = new Size(110, 100);
			obj24.Size = size;
			GroupBox2.TabIndex = 1;
			GroupBox2.TabStop = false;
			GroupBox2.Text = "M14 / M15";
			//Label7
			//
			Label7.AutoSize = true;
			Label7.ForeColor = Color.DeepPink;
			global::System.Windows.Forms.Label obj25 = Label7;
			location = new Point(18, 73);
			obj25.Location = location;
			Label7.Name = "Label7";
			global::System.Windows.Forms.Label obj26 = Label7;
			size = new Size(48, 13);
			obj26.Size = size;
			Label7.TabIndex = 2;
			Label7.Text = "00000x0";
			//Label6
			//
			Label6.AutoSize = true;
			Label6.ForeColor = Color.BlueViolet;
			global::System.Windows.Forms.Label obj27 = Label6;
			location = new Point(18, 50);
			obj27.Location = location;
			Label6.Name = "Label6";
			global::System.Windows.Forms.Label obj28 = Label6;
			size = new Size(48, 13);
			obj28.Size = size;
			Label6.TabIndex = 1;
			Label6.Text = "00000x0";
			//Label5
			//
			Label5.AutoSize = true;
			Label5.ForeColor = Color.Fuchsia;
			global::System.Windows.Forms.Label obj29 = Label5;
			location = new Point(18, 26);
			obj29.Location = location;
			Label5.Name = "Label5";
			global::System.Windows.Forms.Label obj30 = Label5;
			size = new Size(48, 13);
			obj30.Size = size;
			Label5.TabIndex = 0;
			Label5.Text = "00000x0";
			//GroupBox1
			//
			GroupBox1.Controls.Add(Label4);
			GroupBox1.Controls.Add(Label3);
			GroupBox1.Controls.Add(Label2);
			global::System.Windows.Forms.GroupBox obj31 = GroupBox1;
			location = new Point(6, 6);
			obj31.Location = location;
			GroupBox1.Name = "GroupBox1";
			global::System.Windows.Forms.GroupBox obj32 = GroupBox1;
			size = new Size(200, 100);
			obj32.Size = size;
			GroupBox1.TabIndex = 0;
			GroupBox1.TabStop = false;
			GroupBox1.Text = "Init";
			//Label4
			//
			Label4.AutoSize = true;
			Label4.ForeColor = Color.Blue;
			global::System.Windows.Forms.Label obj33 = Label4;
			location = new Point(21, 73);
			obj33.Location = location;
			Label4.Name = "Label4";
			global::System.Windows.Forms.Label obj34 = Label4;
			size = new Size(48, 13);
			obj34.Size = size;
			Label4.TabIndex = 2;
			Label4.Text = "00000x0";
			//Label3
			//
			Label3.AutoSize = true;
			Label3.ForeColor = Color.Lime;
			global::System.Windows.Forms.Label obj35 = Label3;
			location = new Point(21, 50);
			obj35.Location = location;
			Label3.Name = "Label3";
			global::System.Windows.Forms.Label obj36 = Label3;
			size = new Size(48, 13);
			obj36.Size = size;
			Label3.TabIndex = 1;
			Label3.Text = "00000x0";
			//Label2
			//
			Label2.AutoSize = true;
			Label2.ForeColor = Color.Red;
			global::System.Windows.Forms.Label obj37 = Label2;
			location = new Point(21, 26);
			obj37.Location = location;
			Label2.Name = "Label2";
			global::System.Windows.Forms.Label obj38 = Label2;
			size = new Size(48, 13);
			obj38.Size = size;
			Label2.TabIndex = 0;
			Label2.Text = "00000x0";
			//Label11
			//
			Label11.AutoSize = true;
			Label11.Font = new global::System.Drawing.Font("Microsoft Sans Serif", 15.75f, FontStyle.Bold, GraphicsUnit.Point, 0);
			Label11.ForeColor = Color.Blue;
			global::System.Windows.Forms.Label obj39 = Label11;
			location = new Point(107, 181);
			obj39.Location = location;
			Label11.Name = "Label11";
			global::System.Windows.Forms.Label obj40 = Label11;
			size = new Size(77, 25);
			obj40.Size = size;
			Label11.TabIndex = 2;
			Label11.Text = "{0}/{1}";
			//Dialog1
			//
			base.AutoScaleDimensions = new global::System.Drawing.SizeF(6f, 13f);
			base.AutoScaleMode = global::System.Windows.Forms.AutoScaleMode.Font;
			global::System.Windows.Forms.Form obj41 = this;
			size = new Size(435, 315);
			obj41.ClientSize = size;
			Controls.Add(TabControl1);
			Controls.Add(ProgressBar1);
			FormBorderStyle = global::System.Windows.Forms.FormBorderStyle.FixedDialog;
			MaximizeBox = false;
			MinimizeBox = false;
			Name = "Dialog1";
			ShowInTaskbar = false;
			StartPosition = global::System.Windows.Forms.FormStartPosition.CenterParent;
			Text = "Dialog1";
			Panel1.ResumeLayout(false);
			Panel1.PerformLayout();
			TabControl1.ResumeLayout(false);
			TabPage1.ResumeLayout(false);
			TabPage2.ResumeLayout(false);
			GroupBox3.ResumeLayout(false);
			GroupBox3.PerformLayout();
			GroupBox2.ResumeLayout(false);
			GroupBox2.PerformLayout();
			GroupBox1.ResumeLayout(false);
			GroupBox1.PerformLayout();
			ResumeLayout(false);
		}

		internal virtual ProgressBar ProgressBar1
		{
			[DebuggerNonUserCode]
			get
			{
				return _ProgressBar1;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			[DebuggerNonUserCode]
			set
			{
				_ProgressBar1 = value;
			}
		}

		internal virtual Label Label1
		{
			[DebuggerNonUserCode]
			get
			{
				return _Label1;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			[DebuggerNonUserCode]
			set
			{
				_Label1 = value;
			}
		}

		internal virtual Timer Timer1
		{
			[DebuggerNonUserCode]
			get
			{
				return _Timer1;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			[DebuggerNonUserCode]
			set
			{
				EventHandler handler = Timer1_Tick;
				if (_Timer1 != null)
				{
					_Timer1.Tick -= handler;
				}
				_Timer1 = value;
				if (_Timer1 != null)
				{
					_Timer1.Tick += handler;
				}
			}
		}

		internal virtual Panel Panel1
		{
			[DebuggerNonUserCode]
			get
			{
				return _Panel1;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			[DebuggerNonUserCode]
			set
			{
				PaintEventHandler paint = Panel1_Paint;
				if (_Panel1 != null)
				{
					_Panel1.Paint -= paint;
				}
				_Panel1 = value;
				if (_Panel1 != null)
				{
					_Panel1.Paint += paint;
				}
			}
		}

		internal virtual TabControl TabControl1
		{
			[DebuggerNonUserCode]
			get
			{
				return _TabControl1;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			[DebuggerNonUserCode]
			set
			{
				_TabControl1 = value;
			}
		}

		internal virtual TabPage TabPage1
		{
			[DebuggerNonUserCode]
			get
			{
				return _TabPage1;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			[DebuggerNonUserCode]
			set
			{
				_TabPage1 = value;
			}
		}

		internal virtual TabPage TabPage2
		{
			[DebuggerNonUserCode]
			get
			{
				return _TabPage2;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			[DebuggerNonUserCode]
			set
			{
				_TabPage2 = value;
			}
		}

		internal virtual GroupBox GroupBox1
		{
			[DebuggerNonUserCode]
			get
			{
				return _GroupBox1;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			[DebuggerNonUserCode]
			set
			{
				_GroupBox1 = value;
			}
		}

		internal virtual Label Label4
		{
			[DebuggerNonUserCode]
			get
			{
				return _Label4;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			[DebuggerNonUserCode]
			set
			{
				_Label4 = value;
			}
		}

		internal virtual Label Label3
		{
			[DebuggerNonUserCode]
			get
			{
				return _Label3;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			[DebuggerNonUserCode]
			set
			{
				_Label3 = value;
			}
		}

		internal virtual Label Label2
		{
			[DebuggerNonUserCode]
			get
			{
				return _Label2;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			[DebuggerNonUserCode]
			set
			{
				_Label2 = value;
			}
		}

		internal virtual GroupBox GroupBox3
		{
			[DebuggerNonUserCode]
			get
			{
				return _GroupBox3;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			[DebuggerNonUserCode]
			set
			{
				_GroupBox3 = value;
			}
		}

		internal virtual Label Label10
		{
			[DebuggerNonUserCode]
			get
			{
				return _Label10;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			[DebuggerNonUserCode]
			set
			{
				_Label10 = value;
			}
		}

		internal virtual Label Label9
		{
			[DebuggerNonUserCode]
			get
			{
				return _Label9;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			[DebuggerNonUserCode]
			set
			{
				_Label9 = value;
			}
		}

		internal virtual Label Label8
		{
			[DebuggerNonUserCode]
			get
			{
				return _Label8;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			[DebuggerNonUserCode]
			set
			{
				_Label8 = value;
			}
		}

		internal virtual GroupBox GroupBox2
		{
			[DebuggerNonUserCode]
			get
			{
				return _GroupBox2;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			[DebuggerNonUserCode]
			set
			{
				_GroupBox2 = value;
			}
		}

		internal virtual Label Label7
		{
			[DebuggerNonUserCode]
			get
			{
				return _Label7;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			[DebuggerNonUserCode]
			set
			{
				_Label7 = value;
			}
		}

		internal virtual Label Label6
		{
			[DebuggerNonUserCode]
			get
			{
				return _Label6;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			[DebuggerNonUserCode]
			set
			{
				_Label6 = value;
			}
		}

		internal virtual Label Label5
		{
			[DebuggerNonUserCode]
			get
			{
				return _Label5;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			[DebuggerNonUserCode]
			set
			{
				_Label5 = value;
			}
		}

		internal virtual Label Label11
		{
			[DebuggerNonUserCode]
			get
			{
				return _Label11;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			[DebuggerNonUserCode]
			set
			{
				_Label11 = value;
			}
		}

		public Dialog1()
		{
			base.Load += new EventHandler(Dialog1_Load);
			last = 0;
			CasLecteryLineCounter = 1u;
			InitializeComponent();
		}

		public Dialog1(string xFille)
		{
			base.Load += new EventHandler(Dialog1_Load);
			last = 0;
			CasLecteryLineCounter = 1u;
			InitializeComponent();
			MyFille = xFille;
		}

		private void OK_Button_Click(object sender, EventArgs e)
		{
			base.DialogResult = global::System.Windows.Forms.DialogResult.OK;
			Close();
		}

		private void Cancel_Button_Click(object sender, EventArgs e)
		{
			base.DialogResult = global::System.Windows.Forms.DialogResult.Cancel;
			Close();
		}

		private void Dialog1_Load(object sender, EventArgs e)
		{
			foo();
		}

		protected void Do()
		{
			if (InvokeRequired)
			{
				Invoke(new Dialog1.DoConnector(Do));
			}
			else
			{
				ProgressBar1.Maximum = global::System.Linq.Enumerable.Count<char>(My.Resources.SestraxData_W1.STX_W1_01);
				int j = 0;
				int num2 = global::System.Linq.Enumerable.Count<char>(My.Resources.SestraxData_W1.STX_W1_01);
				while (j <= num2)
				{
					ProgressBar1.Value = checked(j);
					j++;
				}
				foo(false);
			}
		}

		protected virtual StreamReader FilleConnector
		{
			[DebuggerNonUserCode]
			get
			{
				return _FilleConnector;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			[DebuggerNonUserCode]
			set
			{
				_FilleConnector = value;
			}
		}

		protected void foo()
		{
			if (Operators.CompareString(MyFille, "", false) == 0)
			{
				Pim = global::System.Linq.Enumerable.Count<char>(My.Resources.SestraxData_W1.STX_W1_01);
				ProgressBar1.Minimum = 0;
				ProgressBar1.Maximum = Pim;
				if (!Timer1.Enabled)
				{
					Timer1.Start();
				}
			}
			else
			{
				FilleConnector = new StreamReader(MyFille);
				ProgressBar1.Minimum = 0;
				// The file is read once; the ticks step through FilleData (a second ReadToEnd gives "").
				ProgressBar1.Maximum = global::System.Linq.Enumerable.Count<char>(FilleData = FilleConnector.ReadToEnd());
				if (!Timer1.Enabled)
				{
					Timer1.Start();
				}
			}
		}

		protected void foo(bool Kill)
		{
		}

		private void Timer1_Tick(object sender, EventArgs e)
		{
			if (Operators.CompareString(MyFille, "", false) == 0)
			{
				if (last < global::System.Linq.Enumerable.Count<char>(My.Resources.SestraxData_W1.STX_W1_01))
				{
					last = checked(last + 1);
					Label11.Text = string.Format("{0}/{1}", global::System.Linq.Enumerable.Count<char>(My.Resources.SestraxData_W1.STX_W1_01), last);
					if (ProgressBar1.Value != ProgressBar1.Maximum)
					{
						ProgressBar1.Value = checked(last);
					}
					lock (Timer1)
					{
						try
						{
							Label1.Text = Conversions.ToString(My.Resources.SestraxData_W1.STX_W1_01[last - 1]);
						}
						catch (IndexOutOfRangeException)
						{
						}
					}
					try
					{
						switch (My.Resources.SestraxData_W1.STX_W1_01[last - 1] - 69u)
						{
						case '\0':
						case '\u0001':
						case '\u0004':
						case '\u0005':
						case '\t':
						case '\r':
							Label1.ForeColor = global::System.Drawing.Color.Red;
							break;
						default:
							Label1.ForeColor = global::System.Drawing.Color.Black;
							break;
						}
					}
					catch (IndexOutOfRangeException)
					{
					}
					try
					{
						DecryptDatexN(My.Resources.SestraxData_W1.STX_W1_01[last - 1]);
					}
					catch (IndexOutOfRangeException)
					{
					}
				}
			}
			else
			{
				if (last < global::System.Linq.Enumerable.Count<char>(FilleData) && FilleConnector.EndOfStream)
				{
					last = checked(last + 1);
					Label11.Text = string.Format("{0}/{1}", global::System.Linq.Enumerable.Count<char>(FilleData), last);
					if (ProgressBar1.Value != ProgressBar1.Maximum)
					{
						ProgressBar1.Value = checked(last);
					}
					lock (Timer1)
					{
						string text = FilleData;
						if (Operators.CompareString(text, null, false) != 0)
						{
							Label1.Text = Conversions.ToString(text[last - 1]);
						}
						CasLecteryLineCounter = checked((uint)unchecked(CasLecteryLineCounter + 1L));
					}
					try
					{
						switch (FilleData[last - 1] - 69u)
						{
						case '\0':
						case '\u0001':
						case '\u0004':
						case '\u0005':
						case '\t':
						case '\r':
							Label1.ForeColor = global::System.Drawing.Color.Red;
							break;
						default:
							Label1.ForeColor = global::System.Drawing.Color.Black;
							break;
						}
					}
					catch (IndexOutOfRangeException ex)
					{
						DissplayError(ex);
					}
					try
					{
						DecryptDatexN(FilleData[last - 1]);
					}
					catch (IndexOutOfRangeException ex)
					{
						DissplayError(ex);
					}
				}
			}
		}

		public void DissplayError(Exception ex)
		{
			MessageBox.Show(ex.Message, MessageBoxTitle, MessageBoxButtons.OK, MessageBoxIcon.Hand, MessageBoxDefaultButton.Button1);
		}

		public void DissplayError(string Error)
		{
			MessageBox.Show(Error, MessageBoxTitle, MessageBoxButtons.OK, MessageBoxIcon.Hand, MessageBoxDefaultButton.Button1);
		}

		public void DissplayError()
		{
			MessageBox.Show("Umbekanter Fehler!", MessageBoxTitle, MessageBoxButtons.OK, MessageBoxIcon.Hand, MessageBoxDefaultButton.Button1);
		}

		private void Panel1_Paint(object sender, PaintEventArgs e)
		{
			Graphics graphics = e.Graphics;
			graphics.DrawLine(Pens.Red, new global::System.Drawing.Point(ProgressBar1.Minimum, checked((int)Math.Round((double)last / this.Height))), new global::System.Drawing.Point(checked((int)Math.Round((double)last / this.Height - this.Width))));
		}

		protected void DecryptDatexN(char c)
		{
			switch (c)
			{
			case '@':
				init_red = checked(init_red + 1);
				Label2.Text = string.Format("00000x{0}", init_red);
				break;
			case 'r':
				init_green = checked(init_green + 1);
				Label3.Text = string.Format("00000x{0}", init_green);
				break;
			case 'M':
			case 'm':
			case 'A':
			case 'a':
				init_blue = checked(init_blue + 1);
				Label4.Text = string.Format("00000x{0}", init_blue);
				break;
			case ' ':
				mi3 = checked(mi3 + 1);
				Label7.Text = string.Format("00000x{0}", mi3);
				break;
			case 'x':
			case 'X':
				mi2 = checked(mi2 + 1);
				Label6.Text = string.Format("00000x{0}", mi2);
				break;
			case 'I':
			case 'i':
				mi1 = checked(mi1 + 1);
				Label5.Text = string.Format("00000x{0}", mi1);
				break;
			}
			CreateMod();
		}

		public string xFille
		{
			get
			{
				return MyFille;
			}
			set
			{
				MyFille = value;
			}
		}

		protected void CreateMod()
		{
			if (Operators.CompareString(MyFille, "", false) == 0)
			{
				int num = checked((int)Math.Round(1000.0 / global::System.Linq.Enumerable.Count<char>(My.Resources.SestraxData_W1.STX_W1_01)));
				if (num % (1000.0 / global::System.Linq.Enumerable.Count<char>(My.Resources.SestraxData_W1.STX_W1_01)) != 0.0)
				{
					mod1 = checked(mod1 + 1);
					Label8.Text = string.Format("0000x{0}", mod1);
				}
			}
			else
			{
				int num2 = checked((int)Math.Round(1000.0 / global::System.Linq.Enumerable.Count<char>(FilleData)));
				if (num2 % (1000.0 / global::System.Linq.Enumerable.Count<char>(FilleData)) != 0.0)
				{
					mod1 = checked(mod1 + 1);
					Label8.Text = string.Format("0000x{0}", mod1);
				}
			}
		}

		public delegate void DoConnector();
	}
}
