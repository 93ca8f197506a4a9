Namespace clever_FFmpeg_GUI
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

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

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button38 = New System.Windows.Forms.Button()
        Me.Button39 = New System.Windows.Forms.Button()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.Button40 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Button_Settings = New System.Windows.Forms.Button()
        Me.GroupBox10.SuspendLayout()
        Me.FlowLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label20
        '
        Me.Label20.ForeColor = System.Drawing.Color.White
        Me.Label20.Location = New System.Drawing.Point(12, 20)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(500, 13)
        Me.Label20.Text = "Source file:"
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.Label40)
        Me.GroupBox10.Controls.Add(Me.Label41)
        Me.GroupBox10.Controls.Add(Me.Label42)
        Me.GroupBox10.Controls.Add(Me.Label43)
        Me.GroupBox10.Controls.Add(Me.Label22)
        Me.GroupBox10.Controls.Add(Me.Label44)
        Me.GroupBox10.ForeColor = System.Drawing.Color.White
        Me.GroupBox10.Location = New System.Drawing.Point(12, 44)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(212, 72)
        Me.GroupBox10.TabStop = False
        '
        'Label40
        '
        Me.Label40.Location = New System.Drawing.Point(14, 16)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(108, 13)
        Me.Label40.Text = "Duration"
        '
        'Label41
        '
        Me.Label41.Location = New System.Drawing.Point(128, 16)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(75, 13)
        Me.Label41.Text = "FPS"
        '
        'Label42
        '
        Me.Label42.Location = New System.Drawing.Point(128, 32)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(75, 13)
        Me.Label42.Text = "Resolution"
        '
        'Label43
        '
        Me.Label43.Location = New System.Drawing.Point(14, 32)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(108, 13)
        Me.Label43.Text = "Scan Type"
        '
        'Label22
        '
        Me.Label22.Location = New System.Drawing.Point(14, 48)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(108, 13)
        Me.Label22.Text = "Offset"
        '
        'Label44
        '
        Me.Label44.Location = New System.Drawing.Point(128, 48)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(75, 13)
        Me.Label44.Text = "Value"
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.Controls.Add(Me.Button1)
        Me.FlowLayoutPanel1.Controls.Add(Me.Button4)
        Me.FlowLayoutPanel1.Controls.Add(Me.Button38)
        Me.FlowLayoutPanel1.Controls.Add(Me.Button39)
        Me.FlowLayoutPanel1.Controls.Add(Me.Button8)
        Me.FlowLayoutPanel1.Controls.Add(Me.Button9)
        Me.FlowLayoutPanel1.Controls.Add(Me.Button40)
        Me.FlowLayoutPanel1.Controls.Add(Me.Button6)
        Me.FlowLayoutPanel1.Controls.Add(Me.Button7)
        Me.FlowLayoutPanel1.Controls.Add(Me.Button_Settings)
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(12, 130)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(500, 120)
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(115, 30)
        Me.Button1.Text = "New Source"
        '
        'Button4
        '
        Me.Button4.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(115, 30)
        Me.Button4.Text = "Audio"
        '
        'Button38
        '
        Me.Button38.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Button38.Name = "Button38"
        Me.Button38.Size = New System.Drawing.Size(115, 30)
        Me.Button38.Text = "Batch Tasks"
        '
        'Button39
        '
        Me.Button39.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Button39.Name = "Button39"
        Me.Button39.Size = New System.Drawing.Size(115, 30)
        Me.Button39.Text = "Scan for Errors"
        '
        'Button8
        '
        Me.Button8.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(115, 30)
        Me.Button8.Text = "Video Cut"
        '
        'Button9
        '
        Me.Button9.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(115, 30)
        Me.Button9.Text = "Join Videos"
        '
        'Button40
        '
        Me.Button40.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Button40.Name = "Button40"
        Me.Button40.Size = New System.Drawing.Size(115, 30)
        Me.Button40.Text = "Extract Streams"
        '
        'Button6
        '
        Me.Button6.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(115, 30)
        Me.Button6.Text = "Encode Video"
        '
        'Button7
        '
        Me.Button7.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(115, 30)
        Me.Button7.Text = "Multiplex"
        '
        'Button_Settings
        '
        Me.Button_Settings.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Button_Settings.Name = "Button_Settings"
        Me.Button_Settings.Size = New System.Drawing.Size(115, 30)
        Me.Button_Settings.Text = "Settings"
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(524, 262)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.GroupBox10)
        Me.Controls.Add(Me.FlowLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = My.Resources.Resources.icon
        Me.MaximizeBox = False
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.GroupBox10.ResumeLayout(False)
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Label20 As Label
    Friend WithEvents GroupBox10 As GroupBox
    Friend WithEvents Label40 As Label
    Friend WithEvents Label41 As Label
    Friend WithEvents Label42 As Label
    Friend WithEvents Label43 As Label
    Friend WithEvents Label22 As Label
    Friend WithEvents Label44 As Label
    Friend WithEvents FlowLayoutPanel1 As FlowLayoutPanel
    Friend WithEvents Button1 As Button
    Friend WithEvents Button4 As Button
    Friend WithEvents Button38 As Button
    Friend WithEvents Button39 As Button
    Friend WithEvents Button8 As Button
    Friend WithEvents Button9 As Button
    Friend WithEvents Button40 As Button
    Friend WithEvents Button6 As Button
    Friend WithEvents Button7 As Button
    Friend WithEvents Button_Settings As Button
End Class
End Namespace
