using System;
using System.ComponentModel;
using System.Diagnostics;
using System.Drawing;
using System.Runtime.CompilerServices;
using System.Windows.Forms;
using Microsoft.VisualBasic.CompilerServices;

namespace clever_FFmpeg_GUI
{
    /// <summary>
    /// Dialog form for channel reduction options.
    /// </summary>
    [DesignerGenerated()]
    public class Ch_red : Form
    {
        private IContainer components;

        public Ch_red()
        {
            Load += Ch_red_Load;
            InitializeComponent();
        }

        [DebuggerNonUserCode()]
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

        [DebuggerStepThrough()]
        private void InitializeComponent()
        {
            this.components = new Container();
            this.Button3 = new Button();
            this.ToolTip1 = new ToolTip(this.components);
            this.RadioButton2 = new RadioButton();
            this.RadioButton1 = new RadioButton();
            this.SuspendLayout();
            // 
            // Button3
            // 
            this.Button3.BackColor = Color.DimGray;
            this.Button3.ForeColor = Color.White;
            this.Button3.Location = new Point(81, 127);
            this.Button3.Name = "Button3";
            this.Button3.Size = new Size(60, 23);
            this.Button3.TabIndex = 3;
            this.Button3.Text = "OK";
            this.Button3.UseVisualStyleBackColor = false;
            // 
            // RadioButton2
            // 
            this.RadioButton2.AutoSize = true;
            this.RadioButton2.ForeColor = Color.White;
            this.RadioButton2.Location = new Point(30, 48);
            this.RadioButton2.Name = "RadioButton2";
            this.RadioButton2.Size = new Size(169, 17);
            this.RadioButton2.TabIndex = 2;
            this.RadioButton2.TabStop = true;
            this.RadioButton2.Text = "Downmix the missing channels";
            this.ToolTip1.SetToolTip(this.RadioButton2, "Downmix with ffmpeg standard");
            this.RadioButton2.UseVisualStyleBackColor = true;
            // 
            // RadioButton1
            // 
            this.RadioButton1.AutoSize = true;
            this.RadioButton1.ForeColor = Color.White;
            this.RadioButton1.Location = new Point(30, 25);
            this.RadioButton1.Name = "RadioButton1";
            this.RadioButton1.Size = new Size(147, 17);
            this.RadioButton1.TabIndex = 1;
            this.RadioButton1.TabStop = true;
            this.RadioButton1.Text = "Omit the missing channels";
            this.RadioButton1.UseVisualStyleBackColor = true;
            // 
            // Ch_red
            // 
            this.AutoScaleDimensions = new System.Drawing.SizeF(96f, 96f);
            this.AutoScaleMode = AutoScaleMode.Dpi;
            this.BackColor = Color.FromArgb((int)(25), (int)(25), (int)(25));
            this.ClientSize = new Size(224, 172);
            this.Controls.Add(this.RadioButton2);
            this.Controls.Add(this.RadioButton1);
            this.Controls.Add(this.Button3);
            this.FormBorderStyle = FormBorderStyle.FixedSingle;
            this.MaximizeBox = false;
            this.MinimizeBox = false;
            this.Name = "Ch_red";
            this.ShowIcon = false;
            this.ShowInTaskbar = false;
            this.StartPosition = FormStartPosition.CenterParent;
            this.Text = "Channel reduction choice";
            this.ResumeLayout(false);
            this.PerformLayout();
        }

        private Button _Button3;
        internal virtual Button Button3
        {
            get
            {
                return _Button3;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = Button3_Click;
                var button = _Button3;
                if (button != null)
                    button.Click -= handler;
                _Button3 = value;
                button = _Button3;
                if (button != null)
                    button.Click += handler;
            }
        }

        private ToolTip _ToolTip1;
        internal virtual ToolTip ToolTip1
        {
            get
            {
                return _ToolTip1;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _ToolTip1 = value;
            }
        }

        private RadioButton _RadioButton1;
        internal virtual RadioButton RadioButton1
        {
            get
            {
                return _RadioButton1;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = RadioButton1_CheckedChanged;
                var radio = _RadioButton1;
                if (radio != null)
                    radio.CheckedChanged -= handler;
                _RadioButton1 = value;
                radio = _RadioButton1;
                if (radio != null)
                    radio.CheckedChanged += handler;
            }
        }

        private RadioButton _RadioButton2;
        internal virtual RadioButton RadioButton2
        {
            get
            {
                return _RadioButton2;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = RadioButton2_CheckedChanged;
                var radio = _RadioButton2;
                if (radio != null)
                    radio.CheckedChanged -= handler;
                _RadioButton2 = value;
                radio = _RadioButton2;
                if (radio != null)
                    radio.CheckedChanged += handler;
            }
        }

        private void Ch_red_Load(object sender, EventArgs e)
        {
            this.BackColor = Module1.bg_color_code;
            this.ControlBox = false;
            Start_controls();
        }

        private void Button3_Click(object sender, EventArgs e)
        {
            End_controls();
            this.Dispose();
        }

        private void Start_controls()
        {
            RadioButton2.Checked = true;
        }

        private void End_controls()
        {
        }

        private void RadioButton1_CheckedChanged(object sender, EventArgs e)
        {
            My.MyProject.Forms.Form4.channel_reduction_1 = 2;
        }

        private void RadioButton2_CheckedChanged(object sender, EventArgs e)
        {
            My.MyProject.Forms.Form4.channel_reduction_1 = 3;
        }
    }
}
