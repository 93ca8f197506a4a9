Namespace clever_FFmpeg_GUI
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form4
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.DomainUpDown1 = New System.Windows.Forms.DomainUpDown()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.GroupBox13 = New System.Windows.Forms.GroupBox()
        Me.DomainUpDown3 = New System.Windows.Forms.DomainUpDown()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Button13 = New System.Windows.Forms.Button()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.GroupBox13.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(25, 15)
        Me.Label18.Name = "Label18"
        Me.Label18.TabIndex = 0
        Me.Label18.Text = "Audio encoding"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(25, 60)
        Me.Label5.Name = "Label5"
        Me.Label5.TabIndex = 1
        Me.Label5.Text = "Source file:"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(25, 90)
        Me.Label7.Name = "Label7"
        Me.Label7.TabIndex = 2
        Me.Label7.Text = "Audio stream:"
        '
        'DomainUpDown1
        '
        Me.DomainUpDown1.Location = New System.Drawing.Point(130, 88)
        Me.DomainUpDown1.ReadOnly = True
        Me.DomainUpDown1.Size = New System.Drawing.Size(60, 20)
        Me.DomainUpDown1.Name = "DomainUpDown1"
        Me.DomainUpDown1.TabIndex = 3
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(200, 90)
        Me.Label6.Name = "Label6"
        Me.Label6.TabIndex = 4
        Me.Label6.Text = "0"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(240, 90)
        Me.Label8.Name = "Label8"
        Me.Label8.TabIndex = 5
        Me.Label8.Text = ""
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(25, 120)
        Me.Label4.Name = "Label4"
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Target file:"
        '
        'GroupBox13
        '
        Me.GroupBox13.Controls.Add(Me.DomainUpDown3)
        Me.GroupBox13.ForeColor = System.Drawing.Color.White
        Me.GroupBox13.Location = New System.Drawing.Point(25, 160)
        Me.GroupBox13.Size = New System.Drawing.Size(159, 60)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.TabIndex = 7
        Me.GroupBox13.Text = "Output channels"
        '
        'DomainUpDown3
        '
        Me.DomainUpDown3.Location = New System.Drawing.Point(15, 25)
        Me.DomainUpDown3.ReadOnly = True
        Me.DomainUpDown3.Size = New System.Drawing.Size(80, 20)
        Me.DomainUpDown3.Items.Add("8 to 6")
        Me.DomainUpDown3.Items.Add("8")
        Me.DomainUpDown3.Items.Add("7")
        Me.DomainUpDown3.Items.Add("6")
        Me.DomainUpDown3.Items.Add("5")
        Me.DomainUpDown3.Items.Add("4")
        Me.DomainUpDown3.Items.Add("3")
        Me.DomainUpDown3.Items.Add("2")
        Me.DomainUpDown3.Items.Add("1")
        Me.DomainUpDown3.Name = "DomainUpDown3"
        Me.DomainUpDown3.TabIndex = 8
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Button3)
        Me.GroupBox3.Controls.Add(Me.Label17)
        Me.GroupBox3.Controls.Add(Me.Button13)
        Me.GroupBox3.Controls.Add(Me.Label21)
        Me.GroupBox3.ForeColor = System.Drawing.Color.White
        Me.GroupBox3.Location = New System.Drawing.Point(200, 160)
        Me.GroupBox3.Size = New System.Drawing.Size(159, 60)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.TabIndex = 9
        Me.GroupBox3.Text = "Downmix"
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.Color.DimGray
        Me.Button3.ForeColor = System.Drawing.Color.White
        Me.Button3.Location = New System.Drawing.Point(10, 25)
        Me.Button3.Size = New System.Drawing.Size(60, 23)
        Me.Button3.Name = "Button3"
        Me.Button3.TabIndex = 10
        Me.Button3.Text = "Set"
        Me.Button3.UseVisualStyleBackColor = False
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(75, 30)
        Me.Label17.Name = "Label17"
        Me.Label17.TabIndex = 11
        Me.Label17.Text = ""
        '
        'Button13
        '
        Me.Button13.BackColor = System.Drawing.Color.DimGray
        Me.Button13.ForeColor = System.Drawing.Color.White
        Me.Button13.Location = New System.Drawing.Point(10, 60)
        Me.Button13.Size = New System.Drawing.Size(100, 23)
        Me.Button13.Name = "Button13"
        Me.Button13.TabIndex = 12
        Me.Button13.Text = "Channel remap"
        Me.Button13.UseVisualStyleBackColor = False
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(115, 65)
        Me.Label21.Name = "Label21"
        Me.Label21.TabIndex = 13
        Me.Label21.Text = "set"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(400, 160)
        Me.Label9.Name = "Label9"
        Me.Label9.TabIndex = 14
        Me.Label9.Text = "Audio filters:"
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(400, 180)
        Me.Label13.Size = New System.Drawing.Size(250, 100)
        Me.Label13.Name = "Label13"
        Me.Label13.TabIndex = 15
        Me.Label13.Text = ""
        '
        'Label23
        '
        Me.Label23.Location = New System.Drawing.Point(25, 330)
        Me.Label23.Size = New System.Drawing.Size(800, 40)
        Me.Label23.Name = "Label23"
        Me.Label23.TabIndex = 16
        Me.Label23.Text = ""
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(25, 470)
        Me.ProgressBar1.Size = New System.Drawing.Size(558, 13)
        Me.ProgressBar1.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.TabIndex = 17
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(590, 470)
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 18
        Me.Label1.Text = ""
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(25, 495)
        Me.Label3.Size = New System.Drawing.Size(800, 20)
        Me.Label3.Name = "Label3"
        Me.Label3.TabIndex = 19
        Me.Label3.Text = ""
        '
        'Button7
        '
        Me.Button7.BackColor = System.Drawing.Color.DimGray
        Me.Button7.ForeColor = System.Drawing.Color.White
        Me.Button7.Location = New System.Drawing.Point(25, 540)
        Me.Button7.Size = New System.Drawing.Size(100, 23)
        Me.Button7.Name = "Button7"
        Me.Button7.TabIndex = 20
        Me.Button7.Text = "Audio filters"
        Me.Button7.UseVisualStyleBackColor = False
        '
        'Button8
        '
        Me.Button8.BackColor = System.Drawing.Color.DimGray
        Me.Button8.ForeColor = System.Drawing.Color.White
        Me.Button8.Location = New System.Drawing.Point(135, 540)
        Me.Button8.Size = New System.Drawing.Size(100, 23)
        Me.Button8.Name = "Button8"
        Me.Button8.TabIndex = 21
        Me.Button8.Text = "Extras"
        Me.Button8.UseVisualStyleBackColor = False
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(250, 544)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.TabIndex = 22
        Me.CheckBox1.Text = "Add to batch list"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.DimGray
        Me.Button1.ForeColor = System.Drawing.Color.White
        Me.Button1.Location = New System.Drawing.Point(640, 540)
        Me.Button1.Size = New System.Drawing.Size(90, 23)
        Me.Button1.Name = "Button1"
        Me.Button1.TabIndex = 23
        Me.Button1.Text = "Start"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Button5
        '
        Me.Button5.BackColor = System.Drawing.Color.DimGray
        Me.Button5.ForeColor = System.Drawing.Color.White
        Me.Button5.Location = New System.Drawing.Point(640, 540)
        Me.Button5.Size = New System.Drawing.Size(90, 23)
        Me.Button5.Name = "Button5"
        Me.Button5.TabIndex = 24
        Me.Button5.Text = "Abort"
        Me.Button5.UseVisualStyleBackColor = False
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.DimGray
        Me.Button2.ForeColor = System.Drawing.Color.White
        Me.Button2.Location = New System.Drawing.Point(740, 540)
        Me.Button2.Size = New System.Drawing.Size(90, 23)
        Me.Button2.Name = "Button2"
        Me.Button2.TabIndex = 25
        Me.Button2.Text = "Main screen"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'Form4
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(852, 582)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.CheckBox1)
        Me.Controls.Add(Me.Button8)
        Me.Controls.Add(Me.Button7)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox13)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.DomainUpDown1)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label18)
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "Form4"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Audio"
        Me.GroupBox13.ResumeLayout(False)
        Me.GroupBox13.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label18 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents DomainUpDown1 As DomainUpDown
    Friend WithEvents Label6 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents GroupBox13 As GroupBox
    Friend WithEvents DomainUpDown3 As DomainUpDown
    Friend WithEvents GroupBox3 As GroupBox
    Friend WithEvents Button3 As Button
    Friend WithEvents Label17 As Label
    Friend WithEvents Button13 As Button
    Friend WithEvents Label21 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents Label13 As Label
    Friend WithEvents Label23 As Label
    Friend WithEvents ProgressBar1 As ProgressBar
    Friend WithEvents Label1 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Button7 As Button
    Friend WithEvents Button8 As Button
    Friend WithEvents CheckBox1 As CheckBox
    Friend WithEvents Button1 As Button
    Friend WithEvents Button5 As Button
    Friend WithEvents Button2 As Button
End Class
End Namespace
