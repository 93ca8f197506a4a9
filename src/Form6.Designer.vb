Namespace clever_FFmpeg_GUI
Partial Class Form6
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form6))
        Me.Button1 = New System.Windows.Forms.Button()
        Me.GroupBox15 = New System.Windows.Forms.GroupBox()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.DomainUpDown6 = New System.Windows.Forms.DomainUpDown()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.DomainUpDown5 = New System.Windows.Forms.DomainUpDown()
        Me.DomainUpDown3 = New System.Windows.Forms.DomainUpDown()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.DomainUpDown2 = New System.Windows.Forms.DomainUpDown()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.NumericUpDown1 = New System.Windows.Forms.NumericUpDown()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.GroupBox21 = New System.Windows.Forms.GroupBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.TextBox13 = New System.Windows.Forms.TextBox()
        Me.RadioButton6 = New System.Windows.Forms.RadioButton()
        Me.RadioButton7 = New System.Windows.Forms.RadioButton()
        Me.RadioButton8 = New System.Windows.Forms.RadioButton()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.NumericUpDown9 = New System.Windows.Forms.NumericUpDown()
        Me.TextBox7 = New System.Windows.Forms.TextBox()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.RadioButton9 = New System.Windows.Forms.RadioButton()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.RadioButton11 = New System.Windows.Forms.RadioButton()
        Me.RadioButton12 = New System.Windows.Forms.RadioButton()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TextBox11 = New System.Windows.Forms.TextBox()
        Me.TextBox10 = New System.Windows.Forms.TextBox()
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.TextBox9 = New System.Windows.Forms.TextBox()
        Me.TextBox8 = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.DomainUpDown1 = New System.Windows.Forms.DomainUpDown()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.RadioButton17 = New System.Windows.Forms.RadioButton()
        Me.RadioButton16 = New System.Windows.Forms.RadioButton()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.RadioButton5 = New System.Windows.Forms.RadioButton()
        Me.RadioButton4 = New System.Windows.Forms.RadioButton()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.DomainUpDown9 = New System.Windows.Forms.DomainUpDown()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.DomainUpDown10 = New System.Windows.Forms.DomainUpDown()
        Me.GroupBox11 = New System.Windows.Forms.GroupBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.NumericUpDown6 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown5 = New System.Windows.Forms.NumericUpDown()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.NumericUpDown3 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown4 = New System.Windows.Forms.NumericUpDown()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.CheckBox12 = New System.Windows.Forms.CheckBox()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.DomainUpDown11 = New System.Windows.Forms.DomainUpDown()
        Me.NumericUpDown7 = New System.Windows.Forms.NumericUpDown()
        Me.CheckBox9 = New System.Windows.Forms.CheckBox()
        Me.CheckBox8 = New System.Windows.Forms.CheckBox()
        Me.CheckBox3 = New System.Windows.Forms.CheckBox()
        Me.CheckBox6 = New System.Windows.Forms.CheckBox()
        Me.NumericUpDown10 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown11 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown12 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown14 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown16 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown13 = New System.Windows.Forms.NumericUpDown()
        Me.DomainUpDown12 = New System.Windows.Forms.DomainUpDown()
        Me.NumericUpDown8 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown2 = New System.Windows.Forms.NumericUpDown()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.GroupBox12 = New System.Windows.Forms.GroupBox()
        Me.GroupBox14 = New System.Windows.Forms.GroupBox()
        Me.GroupBox16 = New System.Windows.Forms.GroupBox()
        Me.RadioButton15 = New System.Windows.Forms.RadioButton()
        Me.RadioButton14 = New System.Windows.Forms.RadioButton()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.GroupBox17 = New System.Windows.Forms.GroupBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.DomainUpDown4 = New System.Windows.Forms.DomainUpDown()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.TextBox12 = New System.Windows.Forms.TextBox()
        Me.RadioButton3 = New System.Windows.Forms.RadioButton()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.GroupBox18 = New System.Windows.Forms.GroupBox()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.GroupBox19 = New System.Windows.Forms.GroupBox()
        Me.CheckBox7 = New System.Windows.Forms.CheckBox()
        Me.CheckBox10 = New System.Windows.Forms.CheckBox()
        Me.CheckBox11 = New System.Windows.Forms.CheckBox()
        Me.GroupBox20 = New System.Windows.Forms.GroupBox()
        Me.DomainUpDown8 = New System.Windows.Forms.DomainUpDown()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Groupbox22 = New System.Windows.Forms.GroupBox()
        Me.DomainUpDown7 = New System.Windows.Forms.DomainUpDown()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.TextBox14 = New System.Windows.Forms.TextBox()
        Me.RadioButton10 = New System.Windows.Forms.RadioButton()
        Me.RadioButton20 = New System.Windows.Forms.RadioButton()
        Me.RadioButton23 = New System.Windows.Forms.RadioButton()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.GroupBox23 = New System.Windows.Forms.GroupBox()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.GroupBox24 = New System.Windows.Forms.GroupBox()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.GroupBox15.SuspendLayout()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox21.SuspendLayout()
        CType(Me.NumericUpDown9, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        CType(Me.NumericUpDown6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox12.SuspendLayout()
        Me.GroupBox14.SuspendLayout()
        Me.GroupBox16.SuspendLayout()
        Me.GroupBox17.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox18.SuspendLayout()
        Me.GroupBox19.SuspendLayout()
        Me.GroupBox20.SuspendLayout()
        Me.Groupbox22.SuspendLayout()
        Me.GroupBox23.SuspendLayout()
        Me.GroupBox24.SuspendLayout()
        Me.SuspendLayout()
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(159, Byte), Integer), CType(CType(131, Byte), Integer))
        Me.Button1.ForeColor = System.Drawing.SystemColors.MenuText
        Me.Button1.Location = New System.Drawing.Point(25, 414)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(111, 23)
        Me.Button1.TabIndex = 63
        Me.Button1.Text = "Encode"
        Me.ToolTip1.SetToolTip(Me.Button1, "Execute the command")
        Me.Button1.UseVisualStyleBackColor = False
        '
        'GroupBox15
        '
        Me.GroupBox15.Controls.Add(Me.Button9)
        Me.GroupBox15.Controls.Add(Me.DomainUpDown6)
        Me.GroupBox15.Controls.Add(Me.Label35)
        Me.GroupBox15.Controls.Add(Me.DomainUpDown5)
        Me.GroupBox15.Controls.Add(Me.DomainUpDown3)
        Me.GroupBox15.Controls.Add(Me.Label25)
        Me.GroupBox15.Controls.Add(Me.DomainUpDown2)
        Me.GroupBox15.Controls.Add(Me.Label21)
        Me.GroupBox15.Controls.Add(Me.Label19)
        Me.GroupBox15.Controls.Add(Me.NumericUpDown1)
        Me.GroupBox15.Controls.Add(Me.Label27)
        Me.GroupBox15.Controls.Add(Me.Label64)
        Me.GroupBox15.ForeColor = System.Drawing.SystemColors.Menu
        Me.GroupBox15.Location = New System.Drawing.Point(251, 194)
        Me.GroupBox15.Name = "GroupBox15"
        Me.GroupBox15.Size = New System.Drawing.Size(142, 243)
        Me.GroupBox15.TabIndex = 70
        Me.GroupBox15.TabStop = False
        Me.GroupBox15.Text = "Encoder Settings"
        '
        'Button9
        '
        Me.Button9.BackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Button9.ForeColor = System.Drawing.SystemColors.Menu
        Me.Button9.Location = New System.Drawing.Point(18, 191)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(102, 23)
        Me.Button9.TabIndex = 125
        Me.Button9.Text = "HDR10 Analysis"
        Me.Button9.UseVisualStyleBackColor = False
        '
        'DomainUpDown6
        '
        Me.DomainUpDown6.Items.Add("auto")
        Me.DomainUpDown6.Items.Add("baseline")
        Me.DomainUpDown6.Items.Add("main")
        Me.DomainUpDown6.Items.Add("high")
        Me.DomainUpDown6.Location = New System.Drawing.Point(19, 155)
        Me.DomainUpDown6.Name = "DomainUpDown6"
        Me.DomainUpDown6.ReadOnly = True
        Me.DomainUpDown6.Size = New System.Drawing.Size(101, 20)
        Me.DomainUpDown6.TabIndex = 124
        Me.DomainUpDown6.Text = "Type"
        Me.DomainUpDown6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(19, 140)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(39, 13)
        Me.Label35.TabIndex = 123
        Me.Label35.Text = "Profile:"
        '
        'DomainUpDown5
        '
        Me.DomainUpDown5.Items.Add("no tune")
        Me.DomainUpDown5.Items.Add("animation")
        Me.DomainUpDown5.Items.Add("grain")
        Me.DomainUpDown5.Items.Add("fastdecode")
        Me.DomainUpDown5.Items.Add("zerolatency")
        Me.DomainUpDown5.Location = New System.Drawing.Point(19, 113)
        Me.DomainUpDown5.Name = "DomainUpDown5"
        Me.DomainUpDown5.ReadOnly = True
        Me.DomainUpDown5.Size = New System.Drawing.Size(101, 20)
        Me.DomainUpDown5.TabIndex = 122
        Me.DomainUpDown5.Text = "Type"
        Me.DomainUpDown5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'DomainUpDown3
        '
        Me.DomainUpDown3.Items.Add("no tune")
        Me.DomainUpDown3.Items.Add("film")
        Me.DomainUpDown3.Items.Add("animation")
        Me.DomainUpDown3.Items.Add("grain")
        Me.DomainUpDown3.Items.Add("stillimage")
        Me.DomainUpDown3.Items.Add("fastdecode")
        Me.DomainUpDown3.Items.Add("zerolatency")
        Me.DomainUpDown3.Location = New System.Drawing.Point(19, 113)
        Me.DomainUpDown3.Name = "DomainUpDown3"
        Me.DomainUpDown3.ReadOnly = True
        Me.DomainUpDown3.Size = New System.Drawing.Size(101, 20)
        Me.DomainUpDown3.TabIndex = 119
        Me.DomainUpDown3.Text = "Type"
        Me.DomainUpDown3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(19, 98)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(35, 13)
        Me.Label25.TabIndex = 118
        Me.Label25.Text = "Tune:"
        '
        'DomainUpDown2
        '
        Me.DomainUpDown2.Items.Add("no preset  ")
        Me.DomainUpDown2.Items.Add("placebo")
        Me.DomainUpDown2.Items.Add("veryslow")
        Me.DomainUpDown2.Items.Add("slower")
        Me.DomainUpDown2.Items.Add("slow")
        Me.DomainUpDown2.Items.Add("medium")
        Me.DomainUpDown2.Items.Add("fast")
        Me.DomainUpDown2.Items.Add("faster")
        Me.DomainUpDown2.Items.Add("veryfast")
        Me.DomainUpDown2.Items.Add("superfast")
        Me.DomainUpDown2.Items.Add("ultrafast")
        Me.DomainUpDown2.Location = New System.Drawing.Point(19, 71)
        Me.DomainUpDown2.Name = "DomainUpDown2"
        Me.DomainUpDown2.ReadOnly = True
        Me.DomainUpDown2.Size = New System.Drawing.Size(101, 20)
        Me.DomainUpDown2.TabIndex = 117
        Me.DomainUpDown2.Text = "Type"
        Me.DomainUpDown2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(19, 56)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(40, 13)
        Me.Label21.TabIndex = 86
        Me.Label21.Text = "Preset:"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(19, 30)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(28, 13)
        Me.Label19.TabIndex = 10
        Me.Label19.Text = "CRF"
        '
        'NumericUpDown1
        '
        Me.NumericUpDown1.Location = New System.Drawing.Point(53, 28)
        Me.NumericUpDown1.Maximum = New Decimal(New Integer() {40, 0, 0, 0})
        Me.NumericUpDown1.Name = "NumericUpDown1"
        Me.NumericUpDown1.Size = New System.Drawing.Size(67, 20)
        Me.NumericUpDown1.TabIndex = 9
        Me.NumericUpDown1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NumericUpDown1.Value = New Decimal(New Integer() {23, 0, 0, 0})
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(19, 195)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(45, 13)
        Me.Label27.TabIndex = 121
        Me.Label27.Text = "Label27"
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Location = New System.Drawing.Point(19, 220)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(45, 13)
        Me.Label64.Text = "Label64"
        Me.Label64.Visible = False
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.ForeColor = System.Drawing.SystemColors.Menu
        Me.Label70.Location = New System.Drawing.Point(128, 48)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(45, 13)
        Me.Label70.Text = "Label70"
        Me.Label70.Visible = False
        '
        'GroupBox21
        '
        Me.GroupBox21.Controls.Add(Me.Label34)
        Me.GroupBox21.Controls.Add(Me.Label31)
        Me.GroupBox21.Controls.Add(Me.Label32)
        Me.GroupBox21.Controls.Add(Me.TextBox13)
        Me.GroupBox21.Controls.Add(Me.RadioButton6)
        Me.GroupBox21.Controls.Add(Me.RadioButton7)
        Me.GroupBox21.Controls.Add(Me.RadioButton8)
        Me.GroupBox21.Controls.Add(Me.Label33)
        Me.GroupBox21.Controls.Add(Me.NumericUpDown9)
        Me.GroupBox21.ForeColor = System.Drawing.SystemColors.Menu
        Me.GroupBox21.Location = New System.Drawing.Point(251, 194)
        Me.GroupBox21.Name = "GroupBox21"
        Me.GroupBox21.Size = New System.Drawing.Size(142, 243)
        Me.GroupBox21.TabIndex = 127
        Me.GroupBox21.TabStop = False
        Me.GroupBox21.Text = "Encoder Settings"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(24, 183)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(46, 13)
        Me.Label34.TabIndex = 17
        Me.Label34.Text = "File Size"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(24, 130)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(80, 13)
        Me.Label31.TabIndex = 16
        Me.Label31.Text = "Average Bitrate"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(75, 151)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(24, 13)
        Me.Label32.TabIndex = 15
        Me.Label32.Text = "kbs"
        '
        'TextBox13
        '
        Me.TextBox13.Location = New System.Drawing.Point(27, 147)
        Me.TextBox13.Name = "TextBox13"
        Me.TextBox13.Size = New System.Drawing.Size(41, 20)
        Me.TextBox13.TabIndex = 14
        Me.TextBox13.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'RadioButton6
        '
        Me.RadioButton6.AutoSize = True
        Me.RadioButton6.Location = New System.Drawing.Point(15, 70)
        Me.RadioButton6.Name = "RadioButton6"
        Me.RadioButton6.Size = New System.Drawing.Size(100, 17)
        Me.RadioButton6.TabIndex = 13
        Me.RadioButton6.Text = "Constant Bitrate"
        Me.RadioButton6.UseVisualStyleBackColor = True
        '
        'RadioButton7
        '
        Me.RadioButton7.AutoSize = True
        Me.RadioButton7.Location = New System.Drawing.Point(15, 50)
        Me.RadioButton7.Name = "RadioButton7"
        Me.RadioButton7.Size = New System.Drawing.Size(102, 17)
        Me.RadioButton7.TabIndex = 12
        Me.RadioButton7.Text = "Constant Quality"
        Me.RadioButton7.UseVisualStyleBackColor = True
        '
        'RadioButton8
        '
        Me.RadioButton8.AutoSize = True
        Me.RadioButton8.Checked = True
        Me.RadioButton8.Location = New System.Drawing.Point(15, 30)
        Me.RadioButton8.Name = "RadioButton8"
        Me.RadioButton8.Size = New System.Drawing.Size(47, 17)
        Me.RadioButton8.TabIndex = 11
        Me.RadioButton8.TabStop = True
        Me.RadioButton8.Text = "VBR"
        Me.RadioButton8.UseVisualStyleBackColor = True
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(24, 104)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(28, 13)
        Me.Label33.TabIndex = 10
        Me.Label33.Text = "CRF"
        '
        'NumericUpDown9
        '
        Me.NumericUpDown9.Location = New System.Drawing.Point(59, 100)
        Me.NumericUpDown9.Maximum = New Decimal(New Integer() {63, 0, 0, 0})
        Me.NumericUpDown9.Minimum = New Decimal(New Integer() {4, 0, 0, 0})
        Me.NumericUpDown9.Name = "NumericUpDown9"
        Me.NumericUpDown9.Size = New System.Drawing.Size(42, 20)
        Me.NumericUpDown9.TabIndex = 9
        Me.NumericUpDown9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NumericUpDown9.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'TextBox7
        '
        Me.TextBox7.Location = New System.Drawing.Point(24, 169)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(64, 20)
        Me.TextBox7.TabIndex = 10
        Me.TextBox7.Text = "3000"
        Me.TextBox7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.Label52)
        Me.GroupBox8.Controls.Add(Me.RadioButton9)
        Me.GroupBox8.Controls.Add(Me.TextBox5)
        Me.GroupBox8.Controls.Add(Me.RadioButton11)
        Me.GroupBox8.Controls.Add(Me.RadioButton12)
        Me.GroupBox8.ForeColor = System.Drawing.SystemColors.Menu
        Me.GroupBox8.Location = New System.Drawing.Point(659, 330)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(164, 107)
        Me.GroupBox8.TabIndex = 68
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "Aspect ratio (DAR)"
        Me.ToolTip1.SetToolTip(Me.GroupBox8, "Set aspect ratio at stream level")
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Location = New System.Drawing.Point(33, 78)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(67, 13)
        Me.Label52.TabIndex = 102
        Me.Label52.Text = "Source DAR"
        '
        'RadioButton9
        '
        Me.RadioButton9.AutoSize = True
        Me.RadioButton9.Location = New System.Drawing.Point(90, 21)
        Me.RadioButton9.Name = "RadioButton9"
        Me.RadioButton9.Size = New System.Drawing.Size(52, 17)
        Me.RadioButton9.TabIndex = 101
        Me.RadioButton9.TabStop = True
        Me.RadioButton9.Text = "Value"
        Me.ToolTip1.SetToolTip(Me.RadioButton9, "Select non standard aspect ratios" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(g.e. 2.35:1, 1.85:1, 2:1 a.s.o)")
        Me.RadioButton9.UseVisualStyleBackColor = True
        '
        'TextBox5
        '
        Me.TextBox5.Location = New System.Drawing.Point(90, 44)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(57, 20)
        Me.TextBox5.TabIndex = 99
        Me.TextBox5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.TextBox5, "Insert the desired DAR" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Display Aspect Ratio)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "g.e for 2.35:1 insert 2.35")
        '
        'RadioButton11
        '
        Me.RadioButton11.AutoSize = True
        Me.RadioButton11.Location = New System.Drawing.Point(21, 22)
        Me.RadioButton11.Name = "RadioButton11"
        Me.RadioButton11.Size = New System.Drawing.Size(40, 17)
        Me.RadioButton11.TabIndex = 80
        Me.RadioButton11.Text = "4:3"
        Me.RadioButton11.UseVisualStyleBackColor = True
        '
        'RadioButton12
        '
        Me.RadioButton12.AutoSize = True
        Me.RadioButton12.Location = New System.Drawing.Point(21, 45)
        Me.RadioButton12.Name = "RadioButton12"
        Me.RadioButton12.Size = New System.Drawing.Size(46, 17)
        Me.RadioButton12.TabIndex = 81
        Me.RadioButton12.Text = "16:9"
        Me.RadioButton12.UseVisualStyleBackColor = True
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.Label1)
        Me.GroupBox6.Controls.Add(Me.TextBox11)
        Me.GroupBox6.Controls.Add(Me.TextBox10)
        Me.GroupBox6.Controls.Add(Me.TextBox6)
        Me.GroupBox6.Controls.Add(Me.TextBox4)
        Me.GroupBox6.Controls.Add(Me.Label7)
        Me.GroupBox6.Controls.Add(Me.Label8)
        Me.GroupBox6.Controls.Add(Me.Label12)
        Me.GroupBox6.ForeColor = System.Drawing.SystemColors.Menu
        Me.GroupBox6.Location = New System.Drawing.Point(417, 106)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(233, 129)
        Me.GroupBox6.TabIndex = 66
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Resolution"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(26, 101)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(60, 13)
        Me.Label1.TabIndex = 41
        Me.Label1.Text = "Pad Height"
        Me.ToolTip1.SetToolTip(Me.Label1, "Letterboxing (Black bars top and bottom)")
        '
        'TextBox11
        '
        Me.TextBox11.Location = New System.Drawing.Point(116, 98)
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.Size = New System.Drawing.Size(72, 20)
        Me.TextBox11.TabIndex = 37
        Me.ToolTip1.SetToolTip(Me.TextBox11, "Letterbox (black bars top and bottom), must be >= Frame Height")
        '
        'TextBox10
        '
        Me.TextBox10.Location = New System.Drawing.Point(116, 72)
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.Size = New System.Drawing.Size(72, 20)
        Me.TextBox10.TabIndex = 36
        Me.ToolTip1.SetToolTip(Me.TextBox10, "Pillarbox (black bars left and right), must be >= Frame Width")
        '
        'TextBox6
        '
        Me.TextBox6.Location = New System.Drawing.Point(116, 45)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(72, 20)
        Me.TextBox6.TabIndex = 32
        Me.ToolTip1.SetToolTip(Me.TextBox6, "Video Resolution Frame Height")
        '
        'TextBox4
        '
        Me.TextBox4.Location = New System.Drawing.Point(116, 19)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(72, 20)
        Me.TextBox4.TabIndex = 31
        Me.ToolTip1.SetToolTip(Me.TextBox4, "Video Resolution Frame Width")
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(25, 23)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(67, 13)
        Me.Label7.TabIndex = 25
        Me.Label7.Text = "Frame Width"
        Me.ToolTip1.SetToolTip(Me.Label7, "Video Picture Width")
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(25, 48)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(70, 13)
        Me.Label8.TabIndex = 26
        Me.Label8.Text = "Frame Height"
        Me.ToolTip1.SetToolTip(Me.Label8, "Video Picture Heigth")
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(26, 75)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(57, 13)
        Me.Label12.TabIndex = 30
        Me.Label12.Text = "Pad Width"
        Me.ToolTip1.SetToolTip(Me.Label12, "Pillarboxing (Black bars left and right)")
        '
        'TextBox9
        '
        Me.TextBox9.Location = New System.Drawing.Point(69, 45)
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.Size = New System.Drawing.Size(64, 20)
        Me.TextBox9.TabIndex = 35
        Me.TextBox9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox8
        '
        Me.TextBox8.Location = New System.Drawing.Point(69, 19)
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Size = New System.Drawing.Size(64, 20)
        Me.TextBox8.TabIndex = 34
        Me.TextBox8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(19, 22)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(35, 13)
        Me.Label10.TabIndex = 28
        Me.Label10.Text = "Width"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(19, 48)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(38, 13)
        Me.Label11.TabIndex = 29
        Me.Label11.Text = "Height"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.DomainUpDown1)
        Me.GroupBox5.ForeColor = System.Drawing.SystemColors.Menu
        Me.GroupBox5.Location = New System.Drawing.Point(251, 106)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(142, 70)
        Me.GroupBox5.TabIndex = 65
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Encoder"
        '
        'DomainUpDown1
        '
        Me.DomainUpDown1.Items.Add("DNxHD")
        Me.DomainUpDown1.Items.Add("DNxHR")
        Me.DomainUpDown1.Items.Add("av1")
        Me.DomainUpDown1.Items.Add("divx")
        Me.DomainUpDown1.Items.Add("ffv1")
        Me.DomainUpDown1.Items.Add("mpeg 1/2")
        Me.DomainUpDown1.Items.Add("Theora")
        Me.DomainUpDown1.Items.Add("vp8")
        Me.DomainUpDown1.Items.Add("vp9")
        Me.DomainUpDown1.Items.Add("wmv")
        Me.DomainUpDown1.Items.Add("x264 (avc)")
        Me.DomainUpDown1.Items.Add("x265 (hevc)")
        Me.DomainUpDown1.Items.Add("xvid")
        Me.DomainUpDown1.Location = New System.Drawing.Point(19, 28)
        Me.DomainUpDown1.Name = "DomainUpDown1"
        Me.DomainUpDown1.ReadOnly = True
        Me.DomainUpDown1.Size = New System.Drawing.Size(101, 20)
        Me.DomainUpDown1.TabIndex = 116
        Me.DomainUpDown1.Text = "Type"
        Me.DomainUpDown1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.DomainUpDown1, "Select the Video Encoder")
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.TextBox3)
        Me.GroupBox1.ForeColor = System.Drawing.SystemColors.Menu
        Me.GroupBox1.Location = New System.Drawing.Point(25, 106)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(163, 69)
        Me.GroupBox1.TabIndex = 64
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Frames p/s (fps)"
        '
        'TextBox3
        '
        Me.TextBox3.Location = New System.Drawing.Point(69, 28)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(65, 20)
        Me.TextBox3.TabIndex = 18
        Me.TextBox3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.TextBox3, "Target Video fps")
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label13)
        Me.GroupBox2.Controls.Add(Me.TextBox2)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.TextBox1)
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Controls.Add(Me.Label11)
        Me.GroupBox2.Controls.Add(Me.TextBox8)
        Me.GroupBox2.Controls.Add(Me.TextBox9)
        Me.GroupBox2.ForeColor = System.Drawing.SystemColors.Menu
        Me.GroupBox2.Location = New System.Drawing.Point(25, 263)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(163, 132)
        Me.GroupBox2.TabIndex = 71
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Cropped"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(19, 103)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(26, 13)
        Me.Label13.TabIndex = 38
        Me.Label13.Text = "Top"
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(69, 100)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(64, 20)
        Me.TextBox2.TabIndex = 39
        Me.TextBox2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(19, 75)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(25, 13)
        Me.Label2.TabIndex = 36
        Me.Label2.Text = "Left"
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(69, 72)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(64, 20)
        Me.TextBox1.TabIndex = 37
        Me.TextBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.GroupBox10)
        Me.GroupBox7.Controls.Add(Me.Label22)
        Me.GroupBox7.Controls.Add(Me.RadioButton5)
        Me.GroupBox7.Controls.Add(Me.RadioButton4)
        Me.GroupBox7.Controls.Add(Me.Label24)
        Me.GroupBox7.Controls.Add(Me.Label23)
        Me.GroupBox7.Controls.Add(Me.TextBox7)
        Me.GroupBox7.ForeColor = System.Drawing.SystemColors.Menu
        Me.GroupBox7.Location = New System.Drawing.Point(251, 194)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(142, 243)
        Me.GroupBox7.TabIndex = 120
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Encoder Settings"
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.RadioButton17)
        Me.GroupBox10.Controls.Add(Me.RadioButton16)
        Me.GroupBox10.Location = New System.Drawing.Point(18, 19)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(103, 65)
        Me.GroupBox10.TabIndex = 92
        Me.GroupBox10.TabStop = False
        '
        'RadioButton17
        '
        Me.RadioButton17.AutoSize = True
        Me.RadioButton17.Checked = True
        Me.RadioButton17.Location = New System.Drawing.Point(23, 37)
        Me.RadioButton17.Name = "RadioButton17"
        Me.RadioButton17.Size = New System.Drawing.Size(58, 17)
        Me.RadioButton17.TabIndex = 1
        Me.RadioButton17.TabStop = True
        Me.RadioButton17.Text = "Mpeg2"
        Me.RadioButton17.UseVisualStyleBackColor = True
        '
        'RadioButton16
        '
        Me.RadioButton16.AutoSize = True
        Me.RadioButton16.Location = New System.Drawing.Point(23, 17)
        Me.RadioButton16.Name = "RadioButton16"
        Me.RadioButton16.Size = New System.Drawing.Size(58, 17)
        Me.RadioButton16.TabIndex = 0
        Me.RadioButton16.Text = "Mpeg1"
        Me.RadioButton16.UseVisualStyleBackColor = True
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(56, 209)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(45, 13)
        Me.Label22.TabIndex = 91
        Me.Label22.Text = "Label22"
        '
        'RadioButton5
        '
        Me.RadioButton5.AutoSize = True
        Me.RadioButton5.Location = New System.Drawing.Point(18, 119)
        Me.RadioButton5.Name = "RadioButton5"
        Me.RadioButton5.Size = New System.Drawing.Size(79, 17)
        Me.RadioButton5.TabIndex = 90
        Me.RadioButton5.Text = "Target Size"
        Me.RadioButton5.UseVisualStyleBackColor = True
        '
        'RadioButton4
        '
        Me.RadioButton4.AutoSize = True
        Me.RadioButton4.Location = New System.Drawing.Point(18, 96)
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.Size = New System.Drawing.Size(98, 17)
        Me.RadioButton4.TabIndex = 89
        Me.RadioButton4.Text = "Average Bitrate"
        Me.RadioButton4.UseVisualStyleBackColor = True
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(21, 150)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(45, 13)
        Me.Label24.TabIndex = 88
        Me.Label24.Text = "Label24"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(90, 173)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(48, 13)
        Me.Label23.TabIndex = 87
        Me.Label23.Text = "Label 23"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label46)
        Me.GroupBox3.Controls.Add(Me.DomainUpDown9)
        Me.GroupBox3.ForeColor = System.Drawing.SystemColors.Menu
        Me.GroupBox3.Location = New System.Drawing.Point(659, 106)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(164, 70)
        Me.GroupBox3.TabIndex = 77
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Color Space"
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(35, 48)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(45, 13)
        Me.Label46.TabIndex = 118
        Me.Label46.Text = "Label46"
        '
        'DomainUpDown9
        '
        Me.DomainUpDown9.Items.Add("Not changed")
        Me.DomainUpDown9.Items.Add("BT.470BG")
        Me.DomainUpDown9.Items.Add("SMPTE-170M")
        Me.DomainUpDown9.Items.Add("BT.709")
        Me.DomainUpDown9.Items.Add("BT.2020")
        Me.DomainUpDown9.Location = New System.Drawing.Point(35, 24)
        Me.DomainUpDown9.Name = "DomainUpDown9"
        Me.DomainUpDown9.ReadOnly = True
        Me.DomainUpDown9.Size = New System.Drawing.Size(101, 20)
        Me.DomainUpDown9.TabIndex = 117
        Me.DomainUpDown9.Text = "Color Space"
        Me.DomainUpDown9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.DomainUpDown9, "Select the target color space")
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Label38)
        Me.GroupBox4.Controls.Add(Me.Label37)
        Me.GroupBox4.ForeColor = System.Drawing.SystemColors.Menu
        Me.GroupBox4.Location = New System.Drawing.Point(25, 194)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(162, 52)
        Me.GroupBox4.TabIndex = 78
        Me.GroupBox4.TabStop = False
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(92, 23)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(21, 13)
        Me.Label38.TabIndex = 37
        Me.Label38.Text = "No"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(22, 23)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(40, 13)
        Me.Label37.TabIndex = 36
        Me.Label37.Text = "Stream"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer))
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label4.ForeColor = System.Drawing.SystemColors.Menu
        Me.Label4.Location = New System.Drawing.Point(494, 470)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(44, 13)
        Me.Label4.TabIndex = 79
        Me.Label4.Text = "Percent"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(25, 525)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(42, 13)
        Me.Label5.TabIndex = 80
        Me.Label5.Text = "Label 5"
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Button2.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Button2.Location = New System.Drawing.Point(712, 460)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(111, 23)
        Me.Button2.TabIndex = 81
        Me.Button2.Text = "Main"
        Me.ToolTip1.SetToolTip(Me.Button2, "Turn to the main screen")
        Me.Button2.UseVisualStyleBackColor = False
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.FromArgb(CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer))
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.SystemColors.Menu
        Me.Label18.Location = New System.Drawing.Point(353, 50)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(161, 24)
        Me.Label18.TabIndex = 84
        Me.Label18.Text = "Video Conversion"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(25, 500)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(45, 13)
        Me.Label9.TabIndex = 88
        Me.Label9.Text = "FFmpeg"
        '
        'Button4
        '
        Me.Button4.BackColor = System.Drawing.Color.Red
        Me.Button4.ForeColor = System.Drawing.SystemColors.Menu
        Me.Button4.Location = New System.Drawing.Point(712, 460)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(111, 23)
        Me.Button4.TabIndex = 89
        Me.Button4.Text = "Abort"
        Me.ToolTip1.SetToolTip(Me.Button4, "Abort the running elaboration process.")
        Me.Button4.UseVisualStyleBackColor = False
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.Label51)
        Me.GroupBox9.Controls.Add(Me.DomainUpDown10)
        Me.GroupBox9.ForeColor = System.Drawing.SystemColors.Menu
        Me.GroupBox9.Location = New System.Drawing.Point(659, 257)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(164, 70)
        Me.GroupBox9.TabIndex = 91
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "Bit Depth"
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Location = New System.Drawing.Point(35, 48)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(45, 13)
        Me.Label51.TabIndex = 119
        Me.Label51.Text = "Label51"
        '
        'DomainUpDown10
        '
        Me.DomainUpDown10.Items.Add("10 Bits")
        Me.DomainUpDown10.Items.Add("8 Bits")
        Me.DomainUpDown10.Items.Add("Not changed")
        Me.DomainUpDown10.Location = New System.Drawing.Point(35, 24)
        Me.DomainUpDown10.Name = "DomainUpDown10"
        Me.DomainUpDown10.ReadOnly = True
        Me.DomainUpDown10.Size = New System.Drawing.Size(101, 20)
        Me.DomainUpDown10.Sorted = True
        Me.DomainUpDown10.TabIndex = 118
        Me.DomainUpDown10.Text = "Bit Depth"
        Me.DomainUpDown10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.DomainUpDown10, "Select the target Bit Depth")
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.Label16)
        Me.GroupBox11.Controls.Add(Me.Label15)
        Me.GroupBox11.Controls.Add(Me.NumericUpDown6)
        Me.GroupBox11.Controls.Add(Me.NumericUpDown5)
        Me.GroupBox11.Controls.Add(Me.Label3)
        Me.GroupBox11.Controls.Add(Me.Label14)
        Me.GroupBox11.Controls.Add(Me.NumericUpDown3)
        Me.GroupBox11.Controls.Add(Me.NumericUpDown4)
        Me.GroupBox11.ForeColor = System.Drawing.SystemColors.Menu
        Me.GroupBox11.Location = New System.Drawing.Point(417, 240)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(233, 103)
        Me.GroupBox11.TabIndex = 94
        Me.GroupBox11.TabStop = False
        Me.GroupBox11.Text = "Fade (seconds)"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(13, 67)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(47, 13)
        Me.Label16.TabIndex = 99
        Me.Label16.Text = "Duration"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(13, 42)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(29, 13)
        Me.Label15.TabIndex = 98
        Me.Label15.Text = "Start"
        '
        'NumericUpDown6
        '
        Me.NumericUpDown6.Location = New System.Drawing.Point(140, 65)
        Me.NumericUpDown6.Name = "NumericUpDown6"
        Me.NumericUpDown6.Size = New System.Drawing.Size(47, 20)
        Me.NumericUpDown6.TabIndex = 97
        Me.NumericUpDown6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'NumericUpDown5
        '
        Me.NumericUpDown5.Location = New System.Drawing.Point(62, 65)
        Me.NumericUpDown5.Name = "NumericUpDown5"
        Me.NumericUpDown5.Size = New System.Drawing.Size(47, 20)
        Me.NumericUpDown5.TabIndex = 96
        Me.NumericUpDown5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(59, 19)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(43, 13)
        Me.Label3.TabIndex = 94
        Me.Label3.Text = "Fade In"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(136, 19)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(51, 13)
        Me.Label14.TabIndex = 95
        Me.Label14.Text = "Fade Out"
        '
        'NumericUpDown3
        '
        Me.NumericUpDown3.Location = New System.Drawing.Point(141, 39)
        Me.NumericUpDown3.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NumericUpDown3.Minimum = New Decimal(New Integer() {99, 0, 0, -2147483648})
        Me.NumericUpDown3.Name = "NumericUpDown3"
        Me.NumericUpDown3.Size = New System.Drawing.Size(46, 20)
        Me.NumericUpDown3.TabIndex = 1
        Me.NumericUpDown3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.NumericUpDown3, "Startpoint in sec from the end")
        '
        'NumericUpDown4
        '
        Me.NumericUpDown4.Location = New System.Drawing.Point(62, 39)
        Me.NumericUpDown4.Name = "NumericUpDown4"
        Me.NumericUpDown4.Size = New System.Drawing.Size(47, 20)
        Me.NumericUpDown4.TabIndex = 0
        Me.NumericUpDown4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.NumericUpDown4, "Startpoint in sec from beginning")
        '
        'CheckBox12
        '
        Me.CheckBox12.AutoSize = True
        Me.CheckBox12.Location = New System.Drawing.Point(15, 20)
        Me.CheckBox12.Name = "CheckBox12"
        Me.CheckBox12.Size = New System.Drawing.Size(66, 17)
        Me.CheckBox12.TabIndex = 55
        Me.CheckBox12.Text = "Avisynth"
        Me.ToolTip1.SetToolTip(Me.CheckBox12, "Activate Avisynth support for this video.")
        Me.CheckBox12.UseVisualStyleBackColor = True
        '
        'Button7
        '
        Me.Button7.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Button7.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Button7.Location = New System.Drawing.Point(20, 50)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(95, 23)
        Me.Button7.TabIndex = 58
        Me.Button7.Text = "Return"
        Me.ToolTip1.SetToolTip(Me.Button7, "Return without Avisynth support.")
        Me.Button7.UseVisualStyleBackColor = False
        '
        'Button6
        '
        Me.Button6.BackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Button6.ForeColor = System.Drawing.SystemColors.Menu
        Me.Button6.Location = New System.Drawing.Point(20, 20)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(95, 23)
        Me.Button6.TabIndex = 57
        Me.Button6.Text = " Create Script"
        Me.ToolTip1.SetToolTip(Me.Button6, "Click this button to create an Avisynth script")
        Me.Button6.UseVisualStyleBackColor = False
        '
        'Button5
        '
        Me.Button5.BackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Button5.ForeColor = System.Drawing.SystemColors.Menu
        Me.Button5.Location = New System.Drawing.Point(125, 50)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(95, 23)
        Me.Button5.TabIndex = 56
        Me.Button5.Text = "Test Script"
        Me.ToolTip1.SetToolTip(Me.Button5, "Test the Avisynth script with Virtualdub")
        Me.Button5.UseVisualStyleBackColor = False
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Button3.ForeColor = System.Drawing.SystemColors.Menu
        Me.Button3.Location = New System.Drawing.Point(125, 20)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(95, 23)
        Me.Button3.TabIndex = 55
        Me.Button3.Text = "Edit Script"
        Me.ToolTip1.SetToolTip(Me.Button3, "View or edit the Avisynth script.")
        Me.Button3.UseVisualStyleBackColor = False
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(115, 60)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(50, 17)
        Me.CheckBox1.TabIndex = 56
        Me.CheckBox1.Text = "IVTC"
        Me.ToolTip1.SetToolTip(Me.CheckBox1, "Inverse Telecine (29.97 -> 23.976 fps)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Restores NTSC standard telecined videos" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "to the original 24000/1001 fps.")
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Location = New System.Drawing.Point(15, 60)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(98, 17)
        Me.CheckBox2.TabIndex = 57
        Me.CheckBox2.Text = "Burn In Subtitle"
        Me.ToolTip1.SetToolTip(Me.CheckBox2, "Subtitle hardcoding, only srt/ass/ssa files admitted")
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'DomainUpDown11
        '
        Me.DomainUpDown11.Items.Add("Not changed")
        Me.DomainUpDown11.Items.Add("Full")
        Me.DomainUpDown11.Items.Add("Limited")
        Me.DomainUpDown11.Location = New System.Drawing.Point(35, 24)
        Me.DomainUpDown11.Name = "DomainUpDown11"
        Me.DomainUpDown11.ReadOnly = True
        Me.DomainUpDown11.Size = New System.Drawing.Size(101, 20)
        Me.DomainUpDown11.TabIndex = 117
        Me.DomainUpDown11.Text = "Color Range"
        Me.DomainUpDown11.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.DomainUpDown11, "Select the target color range")
        '
        'NumericUpDown7
        '
        Me.NumericUpDown7.Location = New System.Drawing.Point(78, 21)
        Me.NumericUpDown7.Maximum = New Decimal(New Integer() {31, 0, 0, 0})
        Me.NumericUpDown7.Minimum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.NumericUpDown7.Name = "NumericUpDown7"
        Me.NumericUpDown7.Size = New System.Drawing.Size(42, 20)
        Me.NumericUpDown7.TabIndex = 9
        Me.NumericUpDown7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.NumericUpDown7, "Quality scale. Range: 2-31, recommed 2-10, lower is better")
        Me.NumericUpDown7.Value = New Decimal(New Integer() {4, 0, 0, 0})
        '
        'CheckBox9
        '
        Me.CheckBox9.AutoSize = True
        Me.CheckBox9.Location = New System.Drawing.Point(115, 20)
        Me.CheckBox9.Name = "CheckBox9"
        Me.CheckBox9.Size = New System.Drawing.Size(80, 17)
        Me.CheckBox9.TabIndex = 50
        Me.CheckBox9.Text = "Deinterlace"
        Me.ToolTip1.SetToolTip(Me.CheckBox9, "Deinterlace interlaced content," & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "will produce a progressive video")
        Me.CheckBox9.UseVisualStyleBackColor = True
        '
        'CheckBox8
        '
        Me.CheckBox8.AutoSize = True
        Me.CheckBox8.Location = New System.Drawing.Point(15, 40)
        Me.CheckBox8.Name = "CheckBox8"
        Me.CheckBox8.Size = New System.Drawing.Size(95, 17)
        Me.CheckBox8.TabIndex = 51
        Me.CheckBox8.Text = "Change length" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.ToolTip1.SetToolTip(Me.CheckBox8, "If Source fps differs from Target fps, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "then the Video duration is changed" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "with this box checked")
        Me.CheckBox8.UseVisualStyleBackColor = True
        '
        'CheckBox3
        '
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.Location = New System.Drawing.Point(115, 40)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(112, 17)
        Me.CheckBox3.TabIndex = 54
        Me.CheckBox3.Text = "Encode interlaced"
        Me.ToolTip1.SetToolTip(Me.CheckBox3, "Encode interlaced content as interlaced")
        Me.CheckBox3.UseVisualStyleBackColor = True
        '
        'CheckBox6
        '
        Me.CheckBox6.AutoSize = True
        Me.CheckBox6.Location = New System.Drawing.Point(173, 59)
        Me.CheckBox6.Name = "CheckBox6"
        Me.CheckBox6.Size = New System.Drawing.Size(52, 17)
        Me.CheckBox6.TabIndex = 58
        Me.CheckBox6.Text = "LUTs"
        Me.ToolTip1.SetToolTip(Me.CheckBox6, "Apply 3D Look-Up Tables (LUT)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Colorspace Linear Transformation")
        Me.CheckBox6.UseVisualStyleBackColor = True
        '
        'NumericUpDown10
        '
        Me.NumericUpDown10.Location = New System.Drawing.Point(81, 30)
        Me.NumericUpDown10.Maximum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.NumericUpDown10.Name = "NumericUpDown10"
        Me.NumericUpDown10.Size = New System.Drawing.Size(47, 20)
        Me.NumericUpDown10.TabIndex = 1
        Me.NumericUpDown10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.NumericUpDown10, "0=Golomb-Rice, 1=Range Coder, 2=Range Coder (with custom state transition table) ")
        Me.NumericUpDown10.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'NumericUpDown11
        '
        Me.NumericUpDown11.Location = New System.Drawing.Point(81, 58)
        Me.NumericUpDown11.Maximum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown11.Name = "NumericUpDown11"
        Me.NumericUpDown11.Size = New System.Drawing.Size(47, 20)
        Me.NumericUpDown11.TabIndex = 2
        Me.NumericUpDown11.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.NumericUpDown11, "0=small, 1=large ")
        '
        'NumericUpDown12
        '
        Me.NumericUpDown12.Location = New System.Drawing.Point(81, 86)
        Me.NumericUpDown12.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown12.Name = "NumericUpDown12"
        Me.NumericUpDown12.Size = New System.Drawing.Size(47, 20)
        Me.NumericUpDown12.TabIndex = 3
        Me.NumericUpDown12.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.NumericUpDown12, "For archival use, GOP-size should be 1. ")
        Me.NumericUpDown12.Value = New Decimal(New Integer() {30, 0, 0, 0})
        '
        'NumericUpDown14
        '
        Me.NumericUpDown14.Location = New System.Drawing.Point(81, 142)
        Me.NumericUpDown14.Maximum = New Decimal(New Integer() {8, 0, 0, 0})
        Me.NumericUpDown14.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown14.Name = "NumericUpDown14"
        Me.NumericUpDown14.Size = New System.Drawing.Size(47, 20)
        Me.NumericUpDown14.TabIndex = 5
        Me.NumericUpDown14.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.NumericUpDown14, "The number of threads to use while processing. " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Adjust this to match how many of your available CPU cores you want to use. ")
        Me.NumericUpDown14.Value = New Decimal(New Integer() {8, 0, 0, 0})
        '
        'NumericUpDown16
        '
        Me.NumericUpDown16.Location = New System.Drawing.Point(81, 198)
        Me.NumericUpDown16.Maximum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown16.Name = "NumericUpDown16"
        Me.NumericUpDown16.Size = New System.Drawing.Size(47, 20)
        Me.NumericUpDown16.TabIndex = 7
        Me.NumericUpDown16.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.NumericUpDown16, "0=off, 1=on. " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Enabling this option adds CRC information to each slice. " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "This m" &
                "akes it possible for a decoder to detect errors in the bitstream," & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " rather than blindly decoding a broken slice. ")
        Me.NumericUpDown16.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'NumericUpDown13
        '
        Me.NumericUpDown13.Increment = New Decimal(New Integer() {2, 0, 0, 0})
        Me.NumericUpDown13.Location = New System.Drawing.Point(81, 114)
        Me.NumericUpDown13.Maximum = New Decimal(New Integer() {3, 0, 0, 0})
        Me.NumericUpDown13.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown13.Name = "NumericUpDown13"
        Me.NumericUpDown13.Size = New System.Drawing.Size(47, 20)
        Me.NumericUpDown13.TabIndex = 106
        Me.NumericUpDown13.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.NumericUpDown13, "Select which FFV1 version to use")
        Me.NumericUpDown13.Value = New Decimal(New Integer() {3, 0, 0, 0})
        '
        'DomainUpDown12
        '
        Me.DomainUpDown12.Items.Add("4")
        Me.DomainUpDown12.Items.Add("6")
        Me.DomainUpDown12.Items.Add("9")
        Me.DomainUpDown12.Items.Add("12")
        Me.DomainUpDown12.Items.Add("16")
        Me.DomainUpDown12.Items.Add("24")
        Me.DomainUpDown12.Items.Add("30")
        Me.DomainUpDown12.Location = New System.Drawing.Point(81, 170)
        Me.DomainUpDown12.Name = "DomainUpDown12"
        Me.DomainUpDown12.ReadOnly = True
        Me.DomainUpDown12.Size = New System.Drawing.Size(47, 20)
        Me.DomainUpDown12.TabIndex = 119
        Me.DomainUpDown12.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.DomainUpDown12, resources.GetString("DomainUpDown12.ToolTip"))
        '
        'NumericUpDown8
        '
        Me.NumericUpDown8.Location = New System.Drawing.Point(59, 100)
        Me.NumericUpDown8.Maximum = New Decimal(New Integer() {63, 0, 0, 0})
        Me.NumericUpDown8.Name = "NumericUpDown8"
        Me.NumericUpDown8.Size = New System.Drawing.Size(42, 20)
        Me.NumericUpDown8.TabIndex = 9
        Me.NumericUpDown8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NumericUpDown8.Value = New Decimal(New Integer() {31, 0, 0, 0})
        '
        'NumericUpDown2
        '
        Me.NumericUpDown2.Location = New System.Drawing.Point(59, 100)
        Me.NumericUpDown2.Maximum = New Decimal(New Integer() {63, 0, 0, 0})
        Me.NumericUpDown2.Name = "NumericUpDown2"
        Me.NumericUpDown2.Size = New System.Drawing.Size(42, 20)
        Me.NumericUpDown2.TabIndex = 9
        Me.NumericUpDown2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NumericUpDown2.Value = New Decimal(New Integer() {30, 0, 0, 0})
        '
        'ProgressBar1
        '
        Me.ProgressBar1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(159, Byte), Integer), CType(CType(131, Byte), Integer))
        Me.ProgressBar1.Location = New System.Drawing.Point(25, 470)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(463, 13)
        Me.ProgressBar1.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.ProgressBar1.TabIndex = 99
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.ForeColor = System.Drawing.SystemColors.Menu
        Me.Label20.Location = New System.Drawing.Point(25, 550)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(48, 13)
        Me.Label20.TabIndex = 111
        Me.Label20.Text = "Label 20"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(25, 450)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(99, 13)
        Me.Label17.TabIndex = 115
        Me.Label17.Text = "InterlacedEncoding"
        '
        'GroupBox12
        '
        Me.GroupBox12.Controls.Add(Me.Button7)
        Me.GroupBox12.Controls.Add(Me.Button6)
        Me.GroupBox12.Controls.Add(Me.Button5)
        Me.GroupBox12.Controls.Add(Me.Button3)
        Me.GroupBox12.ForeColor = System.Drawing.SystemColors.Menu
        Me.GroupBox12.Location = New System.Drawing.Point(417, 349)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(233, 89)
        Me.GroupBox12.TabIndex = 116
        Me.GroupBox12.TabStop = False
        Me.GroupBox12.Text = "Avisynth Support"
        '
        'GroupBox14
        '
        Me.GroupBox14.Controls.Add(Me.CheckBox9)
        Me.GroupBox14.Controls.Add(Me.CheckBox6)
        Me.GroupBox14.Controls.Add(Me.CheckBox2)
        Me.GroupBox14.Controls.Add(Me.CheckBox1)
        Me.GroupBox14.Controls.Add(Me.CheckBox8)
        Me.GroupBox14.Controls.Add(Me.CheckBox12)
        Me.GroupBox14.Controls.Add(Me.CheckBox3)
        Me.GroupBox14.ForeColor = System.Drawing.SystemColors.Menu
        Me.GroupBox14.Location = New System.Drawing.Point(417, 349)
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.Size = New System.Drawing.Size(233, 88)
        Me.GroupBox14.TabIndex = 118
        Me.GroupBox14.TabStop = False
        Me.GroupBox14.Text = "Other settings"
        '
        'GroupBox16
        '
        Me.GroupBox16.Controls.Add(Me.RadioButton15)
        Me.GroupBox16.Controls.Add(Me.RadioButton14)
        Me.GroupBox16.Controls.Add(Me.Label28)
        Me.GroupBox16.Controls.Add(Me.NumericUpDown7)
        Me.GroupBox16.ForeColor = System.Drawing.SystemColors.Menu
        Me.GroupBox16.Location = New System.Drawing.Point(251, 194)
        Me.GroupBox16.Name = "GroupBox16"
        Me.GroupBox16.Size = New System.Drawing.Size(142, 243)
        Me.GroupBox16.TabIndex = 121
        Me.GroupBox16.TabStop = False
        Me.GroupBox16.Text = "Encoder Settings"
        '
        'RadioButton15
        '
        Me.RadioButton15.AutoSize = True
        Me.RadioButton15.Checked = True
        Me.RadioButton15.Location = New System.Drawing.Point(40, 90)
        Me.RadioButton15.Name = "RadioButton15"
        Me.RadioButton15.Size = New System.Drawing.Size(53, 17)
        Me.RadioButton15.TabIndex = 12
        Me.RadioButton15.TabStop = True
        Me.RadioButton15.Text = "wmv2"
        Me.RadioButton15.UseVisualStyleBackColor = True
        '
        'RadioButton14
        '
        Me.RadioButton14.AutoSize = True
        Me.RadioButton14.Location = New System.Drawing.Point(40, 65)
        Me.RadioButton14.Name = "RadioButton14"
        Me.RadioButton14.Size = New System.Drawing.Size(53, 17)
        Me.RadioButton14.TabIndex = 11
        Me.RadioButton14.Text = "wmv1"
        Me.RadioButton14.UseVisualStyleBackColor = True
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(24, 24)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(38, 13)
        Me.Label28.TabIndex = 10
        Me.Label28.Text = "qscale"
        '
        'GroupBox17
        '
        Me.GroupBox17.Controls.Add(Me.Label26)
        Me.GroupBox17.Controls.Add(Me.DomainUpDown4)
        Me.GroupBox17.Controls.Add(Me.Label29)
        Me.GroupBox17.Controls.Add(Me.TextBox12)
        Me.GroupBox17.Controls.Add(Me.RadioButton3)
        Me.GroupBox17.Controls.Add(Me.RadioButton2)
        Me.GroupBox17.Controls.Add(Me.RadioButton1)
        Me.GroupBox17.Controls.Add(Me.Label39)
        Me.GroupBox17.Controls.Add(Me.NumericUpDown8)
        Me.GroupBox17.ForeColor = System.Drawing.SystemColors.Menu
        Me.GroupBox17.Location = New System.Drawing.Point(251, 194)
        Me.GroupBox17.Name = "GroupBox17"
        Me.GroupBox17.Size = New System.Drawing.Size(142, 243)
        Me.GroupBox17.TabIndex = 122
        Me.GroupBox17.TabStop = False
        Me.GroupBox17.Text = "Encoder Settings"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(19, 188)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(52, 13)
        Me.Label26.TabIndex = 118
        Me.Label26.Text = "Deadline:"
        '
        'DomainUpDown4
        '
        Me.DomainUpDown4.Items.Add("good")
        Me.DomainUpDown4.Items.Add("best")
        Me.DomainUpDown4.Items.Add("realtime")
        Me.DomainUpDown4.Location = New System.Drawing.Point(20, 206)
        Me.DomainUpDown4.Name = "DomainUpDown4"
        Me.DomainUpDown4.ReadOnly = True
        Me.DomainUpDown4.Size = New System.Drawing.Size(101, 20)
        Me.DomainUpDown4.TabIndex = 117
        Me.DomainUpDown4.Text = "Type"
        Me.DomainUpDown4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(75, 140)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(24, 13)
        Me.Label29.TabIndex = 15
        Me.Label29.Text = "kbs"
        '
        'TextBox12
        '
        Me.TextBox12.Location = New System.Drawing.Point(27, 136)
        Me.TextBox12.Name = "TextBox12"
        Me.TextBox12.Size = New System.Drawing.Size(41, 20)
        Me.TextBox12.TabIndex = 14
        Me.TextBox12.Text = "2000"
        Me.TextBox12.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'RadioButton3
        '
        Me.RadioButton3.AutoSize = True
        Me.RadioButton3.Location = New System.Drawing.Point(15, 70)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(100, 17)
        Me.RadioButton3.TabIndex = 13
        Me.RadioButton3.Text = "Constant Bitrate"
        Me.RadioButton3.UseVisualStyleBackColor = True
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Location = New System.Drawing.Point(15, 50)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(116, 17)
        Me.RadioButton2.TabIndex = 12
        Me.RadioButton2.Text = "Constrained Quality"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Checked = True
        Me.RadioButton1.Location = New System.Drawing.Point(15, 30)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(102, 17)
        Me.RadioButton1.TabIndex = 11
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "Constant Quality"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(24, 104)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(28, 13)
        Me.Label39.TabIndex = 10
        Me.Label39.Text = "CRF"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(25, 20)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(220, 72)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 98
        Me.PictureBox1.TabStop = False
        '
        'GroupBox18
        '
        Me.GroupBox18.Controls.Add(Me.Label45)
        Me.GroupBox18.Controls.Add(Me.Label42)
        Me.GroupBox18.Controls.Add(Me.Label41)
        Me.GroupBox18.Controls.Add(Me.Label40)
        Me.GroupBox18.Controls.Add(Me.Label43)
        Me.GroupBox18.Controls.Add(Me.Label70)
        Me.GroupBox18.ForeColor = System.Drawing.SystemColors.Menu
        Me.GroupBox18.Location = New System.Drawing.Point(611, 20)
        Me.GroupBox18.Name = "GroupBox18"
        Me.GroupBox18.Size = New System.Drawing.Size(212, 72)
        Me.GroupBox18.TabIndex = 124
        Me.GroupBox18.TabStop = False
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.ForeColor = System.Drawing.SystemColors.Menu
        Me.Label45.Location = New System.Drawing.Point(14, 48)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(35, 13)
        Me.Label45.TabIndex = 118
        Me.Label45.Text = "Offset"
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.ForeColor = System.Drawing.SystemColors.Menu
        Me.Label42.Location = New System.Drawing.Point(128, 32)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(57, 13)
        Me.Label42.TabIndex = 115
        Me.Label42.Text = "Resolution"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.ForeColor = System.Drawing.SystemColors.Menu
        Me.Label41.Location = New System.Drawing.Point(128, 16)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(27, 13)
        Me.Label41.TabIndex = 114
        Me.Label41.Text = "FPS"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.BackColor = System.Drawing.Color.FromArgb(CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer))
        Me.Label40.ForeColor = System.Drawing.SystemColors.Menu
        Me.Label40.Location = New System.Drawing.Point(14, 16)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(47, 13)
        Me.Label40.TabIndex = 113
        Me.Label40.Text = "Duration"
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.ForeColor = System.Drawing.SystemColors.Menu
        Me.Label43.Location = New System.Drawing.Point(14, 32)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(59, 13)
        Me.Label43.TabIndex = 116
        Me.Label43.Text = "Scan Type"
        '
        'GroupBox19
        '
        Me.GroupBox19.Controls.Add(Me.CheckBox7)
        Me.GroupBox19.Controls.Add(Me.CheckBox10)
        Me.GroupBox19.Controls.Add(Me.CheckBox11)
        Me.GroupBox19.ForeColor = System.Drawing.SystemColors.Menu
        Me.GroupBox19.Location = New System.Drawing.Point(417, 349)
        Me.GroupBox19.Name = "GroupBox19"
        Me.GroupBox19.Size = New System.Drawing.Size(233, 88)
        Me.GroupBox19.TabIndex = 125
        Me.GroupBox19.TabStop = False
        Me.GroupBox19.Text = "IVTC"
        '
        'CheckBox7
        '
        Me.CheckBox7.AutoSize = True
        Me.CheckBox7.Checked = True
        Me.CheckBox7.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox7.Location = New System.Drawing.Point(20, 40)
        Me.CheckBox7.Name = "CheckBox7"
        Me.CheckBox7.Size = New System.Drawing.Size(90, 17)
        Me.CheckBox7.TabIndex = 54
        Me.CheckBox7.Text = "Yadif Deint=1"
        Me.CheckBox7.UseVisualStyleBackColor = True
        '
        'CheckBox10
        '
        Me.CheckBox10.AutoSize = True
        Me.CheckBox10.Checked = True
        Me.CheckBox10.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox10.Location = New System.Drawing.Point(20, 60)
        Me.CheckBox10.Name = "CheckBox10"
        Me.CheckBox10.Size = New System.Drawing.Size(71, 17)
        Me.CheckBox10.TabIndex = 51
        Me.CheckBox10.Text = "Decimate"
        Me.CheckBox10.UseVisualStyleBackColor = True
        '
        'CheckBox11
        '
        Me.CheckBox11.AutoSize = True
        Me.CheckBox11.Checked = True
        Me.CheckBox11.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox11.Location = New System.Drawing.Point(20, 20)
        Me.CheckBox11.Name = "CheckBox11"
        Me.CheckBox11.Size = New System.Drawing.Size(77, 17)
        Me.CheckBox11.TabIndex = 50
        Me.CheckBox11.Text = "Fieldmatch"
        Me.CheckBox11.UseVisualStyleBackColor = True
        '
        'GroupBox20
        '
        Me.GroupBox20.Controls.Add(Me.DomainUpDown8)
        Me.GroupBox20.Controls.Add(Me.Label30)
        Me.GroupBox20.ForeColor = System.Drawing.SystemColors.Menu
        Me.GroupBox20.Location = New System.Drawing.Point(251, 194)
        Me.GroupBox20.Name = "GroupBox20"
        Me.GroupBox20.Size = New System.Drawing.Size(142, 243)
        Me.GroupBox20.TabIndex = 126
        Me.GroupBox20.TabStop = False
        Me.GroupBox20.Text = "Encoder Settings"
        '
        'DomainUpDown8
        '
        Me.DomainUpDown8.Items.Add("lb")
        Me.DomainUpDown8.Items.Add("sq")
        Me.DomainUpDown8.Items.Add("hq")
        Me.DomainUpDown8.Items.Add("hqx")
        Me.DomainUpDown8.Items.Add("444")
        Me.DomainUpDown8.Location = New System.Drawing.Point(19, 86)
        Me.DomainUpDown8.Name = "DomainUpDown8"
        Me.DomainUpDown8.ReadOnly = True
        Me.DomainUpDown8.Size = New System.Drawing.Size(101, 20)
        Me.DomainUpDown8.TabIndex = 117
        Me.DomainUpDown8.Text = "Profile or Bitrate"
        Me.DomainUpDown8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(16, 65)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(45, 13)
        Me.Label30.TabIndex = 86
        Me.Label30.Text = "Label30"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.BackColor = System.Drawing.Color.Red
        Me.Label36.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.Location = New System.Drawing.Point(10, 525)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(15, 13)
        Me.Label36.TabIndex = 128
        Me.Label36.Text = "S"
        '
        'Groupbox22
        '
        Me.Groupbox22.Controls.Add(Me.DomainUpDown7)
        Me.Groupbox22.Controls.Add(Me.Label47)
        Me.Groupbox22.Controls.Add(Me.Label48)
        Me.Groupbox22.Controls.Add(Me.TextBox14)
        Me.Groupbox22.Controls.Add(Me.RadioButton10)
        Me.Groupbox22.Controls.Add(Me.RadioButton20)
        Me.Groupbox22.Controls.Add(Me.RadioButton23)
        Me.Groupbox22.Controls.Add(Me.Label49)
        Me.Groupbox22.Controls.Add(Me.NumericUpDown2)
        Me.Groupbox22.ForeColor = System.Drawing.SystemColors.Menu
        Me.Groupbox22.Location = New System.Drawing.Point(251, 194)
        Me.Groupbox22.Name = "Groupbox22"
        Me.Groupbox22.Size = New System.Drawing.Size(142, 243)
        Me.Groupbox22.TabIndex = 129
        Me.Groupbox22.TabStop = False
        Me.Groupbox22.Text = "Encoder Settings"
        '
        'DomainUpDown7
        '
        Me.DomainUpDown7.Items.Add("AV1")
        Me.DomainUpDown7.Items.Add("SVT-AV1")
        Me.DomainUpDown7.Items.Add("rav1e")
        Me.DomainUpDown7.Location = New System.Drawing.Point(28, 190)
        Me.DomainUpDown7.Name = "DomainUpDown7"
        Me.DomainUpDown7.Size = New System.Drawing.Size(93, 20)
        Me.DomainUpDown7.TabIndex = 17
        Me.DomainUpDown7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(24, 130)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(37, 13)
        Me.Label47.TabIndex = 16
        Me.Label47.Text = "Bitrate"
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(75, 151)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(24, 13)
        Me.Label48.TabIndex = 15
        Me.Label48.Text = "kbs"
        '
        'TextBox14
        '
        Me.TextBox14.Location = New System.Drawing.Point(27, 147)
        Me.TextBox14.Name = "TextBox14"
        Me.TextBox14.Size = New System.Drawing.Size(41, 20)
        Me.TextBox14.TabIndex = 14
        Me.TextBox14.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'RadioButton10
        '
        Me.RadioButton10.AutoSize = True
        Me.RadioButton10.Location = New System.Drawing.Point(15, 50)
        Me.RadioButton10.Name = "RadioButton10"
        Me.RadioButton10.Size = New System.Drawing.Size(116, 17)
        Me.RadioButton10.TabIndex = 13
        Me.RadioButton10.Text = "Constrained Quality"
        Me.RadioButton10.UseVisualStyleBackColor = True
        '
        'RadioButton20
        '
        Me.RadioButton20.AutoSize = True
        Me.RadioButton20.Location = New System.Drawing.Point(15, 30)
        Me.RadioButton20.Name = "RadioButton20"
        Me.RadioButton20.Size = New System.Drawing.Size(102, 17)
        Me.RadioButton20.TabIndex = 12
        Me.RadioButton20.Text = "Constant Quality"
        Me.RadioButton20.UseVisualStyleBackColor = True
        '
        'RadioButton23
        '
        Me.RadioButton23.AutoSize = True
        Me.RadioButton23.Location = New System.Drawing.Point(15, 70)
        Me.RadioButton23.Name = "RadioButton23"
        Me.RadioButton23.Size = New System.Drawing.Size(47, 17)
        Me.RadioButton23.TabIndex = 11
        Me.RadioButton23.Text = "VBR"
        Me.RadioButton23.UseVisualStyleBackColor = True
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(24, 104)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(28, 13)
        Me.Label49.TabIndex = 10
        Me.Label49.Text = "CRF"
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.BackColor = System.Drawing.Color.Red
        Me.Label44.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.Location = New System.Drawing.Point(360, 79)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(73, 13)
        Me.Label44.TabIndex = 130
        Me.Label44.Text = "New duration:"
        '
        'GroupBox23
        '
        Me.GroupBox23.Controls.Add(Me.Label50)
        Me.GroupBox23.Controls.Add(Me.DomainUpDown11)
        Me.GroupBox23.ForeColor = System.Drawing.SystemColors.Menu
        Me.GroupBox23.Location = New System.Drawing.Point(659, 181)
        Me.GroupBox23.Name = "GroupBox23"
        Me.GroupBox23.Size = New System.Drawing.Size(164, 70)
        Me.GroupBox23.TabIndex = 131
        Me.GroupBox23.TabStop = False
        Me.GroupBox23.Text = "Color Range"
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(35, 48)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(45, 13)
        Me.Label50.TabIndex = 119
        Me.Label50.Text = "Label50"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(416, 450)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(73, 13)
        Me.Label6.TabIndex = 132
        Me.Label6.Text = "Selected LUT"
        '
        'GroupBox24
        '
        Me.GroupBox24.Controls.Add(Me.DomainUpDown12)
        Me.GroupBox24.Controls.Add(Me.NumericUpDown13)
        Me.GroupBox24.Controls.Add(Me.Label59)
        Me.GroupBox24.Controls.Add(Me.Label58)
        Me.GroupBox24.Controls.Add(Me.Label57)
        Me.GroupBox24.Controls.Add(Me.Label56)
        Me.GroupBox24.Controls.Add(Me.Label55)
        Me.GroupBox24.Controls.Add(Me.Label54)
        Me.GroupBox24.Controls.Add(Me.Label53)
        Me.GroupBox24.Controls.Add(Me.NumericUpDown16)
        Me.GroupBox24.Controls.Add(Me.NumericUpDown14)
        Me.GroupBox24.Controls.Add(Me.NumericUpDown12)
        Me.GroupBox24.Controls.Add(Me.NumericUpDown11)
        Me.GroupBox24.Controls.Add(Me.NumericUpDown10)
        Me.GroupBox24.ForeColor = System.Drawing.SystemColors.Menu
        Me.GroupBox24.Location = New System.Drawing.Point(251, 194)
        Me.GroupBox24.Name = "GroupBox24"
        Me.GroupBox24.Size = New System.Drawing.Size(142, 243)
        Me.GroupBox24.TabIndex = 133
        Me.GroupBox24.TabStop = False
        Me.GroupBox24.Text = "Encoder Settings"
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Location = New System.Drawing.Point(16, 202)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(54, 13)
        Me.Label59.TabIndex = 105
        Me.Label59.Text = "Error CRC"
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Location = New System.Drawing.Point(16, 174)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(38, 13)
        Me.Label58.TabIndex = 104
        Me.Label58.Text = "Slices "
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Location = New System.Drawing.Point(16, 146)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(46, 13)
        Me.Label57.TabIndex = 103
        Me.Label57.Text = "Threads"
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Location = New System.Drawing.Point(16, 118)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(42, 13)
        Me.Label56.TabIndex = 102
        Me.Label56.Text = "Version"
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Location = New System.Drawing.Point(16, 90)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(53, 13)
        Me.Label55.TabIndex = 101
        Me.Label55.Text = "GOP Size"
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Location = New System.Drawing.Point(16, 62)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(43, 13)
        Me.Label54.TabIndex = 100
        Me.Label54.Text = "Context"
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Location = New System.Drawing.Point(16, 34)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(35, 13)
        Me.Label53.TabIndex = 99
        Me.Label53.Text = "Coder"
        '
        'Form6
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(852, 582)
        Me.Controls.Add(Me.GroupBox7)
        Me.Controls.Add(Me.GroupBox15)
        Me.Controls.Add(Me.GroupBox14)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.GroupBox20)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.GroupBox23)
        Me.Controls.Add(Me.Label44)
        Me.Controls.Add(Me.Groupbox22)
        Me.Controls.Add(Me.GroupBox21)
        Me.Controls.Add(Me.Label36)
        Me.Controls.Add(Me.GroupBox17)
        Me.Controls.Add(Me.GroupBox19)
        Me.Controls.Add(Me.GroupBox18)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.GroupBox11)
        Me.Controls.Add(Me.GroupBox9)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox8)
        Me.Controls.Add(Me.GroupBox6)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.GroupBox16)
        Me.Controls.Add(Me.GroupBox12)
        Me.Controls.Add(Me.GroupBox24)
        Me.ForeColor = System.Drawing.SystemColors.Menu
        Me.Icon = My.Resources.Resources.icon
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(868, 621)
        Me.Name = "Form6"
        Me.GroupBox15.ResumeLayout(False)
        Me.GroupBox15.PerformLayout()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox21.ResumeLayout(False)
        Me.GroupBox21.PerformLayout()
        CType(Me.NumericUpDown9, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        CType(Me.NumericUpDown6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox14.ResumeLayout(False)
        Me.GroupBox14.PerformLayout()
        Me.GroupBox16.ResumeLayout(False)
        Me.GroupBox16.PerformLayout()
        Me.GroupBox17.ResumeLayout(False)
        Me.GroupBox17.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox18.ResumeLayout(False)
        Me.GroupBox18.PerformLayout()
        Me.GroupBox19.ResumeLayout(False)
        Me.GroupBox19.PerformLayout()
        Me.GroupBox20.ResumeLayout(False)
        Me.GroupBox20.PerformLayout()
        Me.Groupbox22.ResumeLayout(False)
        Me.Groupbox22.PerformLayout()
        Me.GroupBox23.ResumeLayout(False)
        Me.GroupBox23.PerformLayout()
        Me.GroupBox24.ResumeLayout(False)
        Me.GroupBox24.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
End Namespace
