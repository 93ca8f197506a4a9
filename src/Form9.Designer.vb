Namespace clever_FFmpeg_GUI
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form9
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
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

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form9))
        Label18 = New Label()
        Button2 = New Button()
        Label9 = New Label()
        Button7 = New Button()
        Button6 = New Button()
        Label8 = New Label()
        ProgressBar1 = New ProgressBar()
        Label4 = New Label()
        Label20 = New Label()
        PictureBox1 = New PictureBox()
        Button1 = New Button()
        Label15 = New Label()
        ToolTip1 = New ToolTip(components)
        Button3 = New Button()
        DataGridView1 = New DataGridView()
        Column1 = New DataGridViewCheckBoxColumn()
        Column5 = New DataGridViewTextBoxColumn()
        CType(PictureBox1, ComponentModel.ISupportInitialize).BeginInit()
        CType(DataGridView1, ComponentModel.ISupportInitialize).BeginInit()
        SuspendLayout()
        ' 
        ' Label18
        ' 
        Label18.AutoSize = True
        Label18.Font = New Drawing.Font("Microsoft Sans Serif", 14.25F, Drawing.FontStyle.Regular, Drawing.GraphicsUnit.Point, CByte(0))
        Label18.ForeColor = SystemColors.Menu
        Label18.Location = New Point(365, 50)
        Label18.Name = "Label18"
        Label18.Size = New Size(109, 24)
        Label18.TabIndex = 84
        Label18.Text = "Join Videos"
        ' 
        ' Button2
        ' 
        Button2.BackColor = Drawing.Color.FromArgb(CByte(91), CByte(159), CByte(131))
        Button2.ForeColor = SystemColors.Desktop
        Button2.Location = New Point(25, 414)
        Button2.Name = "Button2"
        Button2.Size = New Size(110, 23)
        Button2.TabIndex = 97
        Button2.Text = "Join"
        ToolTip1.SetToolTip(Button2, "Execute the command")
        Button2.UseVisualStyleBackColor = False
        ' 
        ' Label9
        ' 
        Label9.AutoSize = True
        Label9.Location = New Point(25, 500)
        Label9.Name = "Label9"
        Label9.Size = New Size(45, 13)
        Label9.TabIndex = 98
        Label9.Text = "FFmpeg"
        ' 
        ' Button7
        ' 
        Button7.BackColor = Drawing.Color.Red
        Button7.Location = New Point(712, 460)
        Button7.Name = "Button7"
        Button7.Size = New Size(111, 23)
        Button7.TabIndex = 113
        Button7.Text = "Abort"
        ToolTip1.SetToolTip(Button7, "Abort the running elaboration process.")
        Button7.UseVisualStyleBackColor = False
        ' 
        ' Button6
        ' 
        Button6.BackColor = Drawing.Color.LightSteelBlue
        Button6.ForeColor = SystemColors.Desktop
        Button6.Location = New Point(712, 460)
        Button6.Name = "Button6"
        Button6.Size = New Size(111, 23)
        Button6.TabIndex = 112
        Button6.Text = "Main"
        ToolTip1.SetToolTip(Button6, "Turn to the main screen")
        Button6.UseVisualStyleBackColor = False
        ' 
        ' Label8
        ' 
        Label8.AutoSize = True
        Label8.Location = New Point(25, 525)
        Label8.Name = "Label8"
        Label8.Size = New Size(42, 13)
        Label8.TabIndex = 117
        Label8.Text = "Label 8"
        ' 
        ' ProgressBar1
        ' 
        ProgressBar1.ForeColor = Drawing.Color.FromArgb(CByte(91), CByte(159), CByte(131))
        ProgressBar1.Location = New Point(25, 470)
        ProgressBar1.Name = "ProgressBar1"
        ProgressBar1.Size = New Size(463, 13)
        ProgressBar1.Step = 1
        ProgressBar1.Style = ProgressBarStyle.Continuous
        ProgressBar1.TabIndex = 124
        ' 
        ' Label4
        ' 
        Label4.AutoSize = True
        Label4.BackColor = Drawing.Color.FromArgb(CByte(25), CByte(25), CByte(25))
        Label4.Font = New Drawing.Font("Microsoft Sans Serif", 8.25F)
        Label4.ForeColor = SystemColors.Menu
        Label4.Location = New Point(494, 470)
        Label4.Name = "Label4"
        Label4.Size = New Size(44, 13)
        Label4.TabIndex = 123
        Label4.Text = "Percent"
        ' 
        ' Label20
        ' 
        Label20.AutoSize = True
        Label20.ForeColor = SystemColors.Menu
        Label20.Location = New Point(25, 550)
        Label20.Name = "Label20"
        Label20.Size = New Size(48, 13)
        Label20.TabIndex = 125
        Label20.Text = "Label 20"
        ' 
        ' PictureBox1
        ' 
        PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), Drawing.Image)
        PictureBox1.Location = New Point(25, 20)
        PictureBox1.Name = "PictureBox1"
        PictureBox1.Size = New Size(220, 72)
        PictureBox1.SizeMode = PictureBoxSizeMode.StretchImage
        PictureBox1.TabIndex = 120
        PictureBox1.TabStop = False
        ' 
        ' Button1
        ' 
        Button1.BackColor = Drawing.Color.LightSteelBlue
        Button1.ForeColor = SystemColors.Desktop
        Button1.Location = New Point(362, 113)
        Button1.Name = "Button1"
        Button1.Size = New Size(112, 23)
        Button1.TabIndex = 0
        Button1.Text = "Add File"
        ToolTip1.SetToolTip(Button1, "Add new single File or Drag & Drop Files " & vbCrLf & "into the Box below or on the form.")
        Button1.UseVisualStyleBackColor = False
        ' 
        ' Label15
        ' 
        Label15.AutoSize = True
        Label15.Font = New Drawing.Font("Microsoft Sans Serif", 9.75F, Drawing.FontStyle.Regular, Drawing.GraphicsUnit.Point, CByte(0))
        Label15.Location = New Point(189, 334)
        Label15.Name = "Label15"
        Label15.Size = New Size(28, 16)
        Label15.TabIndex = 147
        Label15.Text = "Info"
        ' 
        ' Button3
        ' 
        Button3.BackColor = SystemColors.ActiveBorder
        Button3.ForeColor = SystemColors.InfoText
        Button3.Location = New Point(25, 346)
        Button3.Name = "Button3"
        Button3.Size = New Size(111, 23)
        Button3.TabIndex = 149
        Button3.Text = "Target file"
        ToolTip1.SetToolTip(Button3, "Select the muxing target file")
        Button3.UseVisualStyleBackColor = False
        ' 
        ' DataGridView1
        ' 
        DataGridView1.AllowDrop = True
        DataGridView1.AllowUserToAddRows = False
        DataGridView1.AllowUserToDeleteRows = False
        DataGridView1.AllowUserToResizeColumns = False
        DataGridView1.AllowUserToResizeRows = False
        DataGridView1.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridView1.Columns.AddRange(New DataGridViewColumn() {Column1, Column5})
        DataGridView1.EnableHeadersVisualStyles = False
        DataGridView1.Location = New Point(25, 142)
        DataGridView1.Name = "DataGridView1"
        DataGridView1.Size = New Size(800, 189)
        DataGridView1.TabIndex = 148
        ' 
        ' Column1
        ' 
        Column1.HeaderText = "Set"
        Column1.Name = "Column1"
        Column1.Resizable = DataGridViewTriState.[False]
        Column1.SortMode = DataGridViewColumnSortMode.Automatic
        Column1.ToolTipText = "Selected files are joined"
        Column1.Width = 30
        ' 
        ' Column5
        ' 
        Column5.HeaderText = "Filename"
        Column5.Name = "Column5"
        Column5.ReadOnly = True
        Column5.Resizable = DataGridViewTriState.[False]
        Column5.SortMode = DataGridViewColumnSortMode.NotSortable
        Column5.Width = 765
        ' 
        ' Form9
        ' 
        AllowDrop = True
        AutoScaleDimensions = New SizeF(6F, 13F)
        AutoScaleMode = AutoScaleMode.Font
        BackColor = Drawing.Color.FromArgb(CByte(25), CByte(25), CByte(25))
        ClientSize = New Size(852, 582)
        Controls.Add(Button3)
        Controls.Add(DataGridView1)
        Controls.Add(Button1)
        Controls.Add(Label15)
        Controls.Add(Label20)
        Controls.Add(ProgressBar1)
        Controls.Add(Label4)
        Controls.Add(PictureBox1)
        Controls.Add(Label8)
        Controls.Add(Button7)
        Controls.Add(Button6)
        Controls.Add(Label9)
        Controls.Add(Button2)
        Controls.Add(Label18)
        ForeColor = SystemColors.Menu
        Icon = My.Resources.Resources.icon
        MaximizeBox = False
        MaximumSize = New Size(868, 621)
        Name = "Form9"
        CType(PictureBox1, ComponentModel.ISupportInitialize).EndInit()
        CType(DataGridView1, ComponentModel.ISupportInitialize).EndInit()
        ResumeLayout(False)
        PerformLayout()
    End Sub
    Friend WithEvents OpenFileDialog1 As OpenFileDialog
    Friend WithEvents SaveFileDialog1 As SaveFileDialog
    Friend WithEvents Label18 As Label
    Friend WithEvents Button2 As Button
    Friend WithEvents Label9 As Label
    Friend WithEvents Button7 As Button
    Friend WithEvents Button6 As Button
    Friend WithEvents Label8 As Label
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents ProgressBar1 As ProgressBar
    Friend WithEvents Label4 As Label
    Friend WithEvents Label20 As Label
    Friend WithEvents Button1 As Button
    Friend WithEvents Label15 As Label
    Friend WithEvents ToolTip1 As ToolTip
    Friend WithEvents DataGridView1 As DataGridView
    Friend WithEvents Column1 As DataGridViewCheckBoxColumn
    Friend WithEvents Column5 As DataGridViewTextBoxColumn
    Friend WithEvents Button3 As Button
End Class
End Namespace
