' Keeps a volume box and four mutually exclusive audio-filter checkboxes in step with Form4's
' shared filter string, volume and summary lines. On load, each box is ticked when af3 already
' names its filter. Each checkbox handler either opens a settings dialog and records the filter,
' or strips that filter from af3. CB_check then allows only one box to stay ticked. Every change
' rebuilds Form4.Label13 from the summary slots through Lb13_disp_check.
Namespace clever_FFmpeg_GUI
''' <summary>
''' Edits Form4.af3 (the audio filter string) and Form4.summary_lines, whose five slots hold the summary
''' lines: 0 volume, 1 DynAudNorm, 2 LoudNorm, 3 SpeechNorm, 4 Compand.
''' </summary>
Public Class Form30
    ''' <summary>
    ''' Display name of the filter whose box changed last; the checked branches copy it into that
    ''' filter's summary slot.
    ''' </summary>
    Private selected As String

    ''' <summary>
    ''' With ControlBox off, the form has no title-bar close, so Button3 is the way out.
    ''' </summary>
    Private Sub Form30_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        BackColor = Module1.bg_color_code
        ControlBox = False
        Start_controls()
    End Sub
   
    ''' <summary>
    ''' Form4 fields are written as each control changes, so closing keeps every edit and nothing is
    ''' rolled back.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        End_controls()
        Dispose()
    End Sub
    Private Sub Start_controls()
        Label2.Hide()
        ' Setting the text fires TextBox1_TextChanged, which rewrites Form4.volume and summary
        ' slot 0 from this value.
        TextBox1.Text = Form4.volume
        If Form4.af3.Contains("dynaudnorm") = True Then
            ' Ticking here fires the CheckedChanged handler, but af3 already contains the name, so
            ' no dialog opens; only CB_check runs.
            CheckBox1.Checked = True
            Form4.summary_lines(1) = "DynAudNorm"
        End If
        If Form4.af3.Contains("loudnorm") = True Then
            CheckBox2.Checked = True
            ' The first '?'-separated field of Loud_norm is the mode that Checkbox2 uses to choose
            ' between "1" and "2".
            If Form4.Loud_norm <> "" Then Label2.Text = Form4.Loud_norm.Split("?"c)(0)
            Form4.summary_lines(2) = "LoudNorm"
        End If
        If Form4.af3.Contains("speechnorm") = True Then
            CheckBox3.Checked = True
            Form4.summary_lines(3) = "SpeechNorm"
        End If
        If Form4.af3.Contains("compand") = True Then
            CheckBox4.Checked = True
            Form4.summary_lines(4) = "Compand"
        End If
        Lb13_disp_check()
    End Sub
    Private Sub End_controls()
    End Sub
    Private Sub TextBox1_TextChanged(sender As Object, e As EventArgs) Handles TextBox1.TextChanged
        ' Val reads only '.' as a decimal point, so "1,5" becomes "1.5" and gives 1.5 rather than
        ' 1. Empty, non-numeric or zero text gives 0 and clears the volume. For example, "-3"
        ' gives "Volume -3 db".
        Dim vol As String = TextBox1.Text.Replace(",", ".")
        If Val(vol) = 0 Then
            Form4.volume = ""
            Form4.summary_lines(0) = ""
            Lb13_disp_check()
        Else
            Form4.volume = vol
            Form4.summary_lines(0) = "Volume " & vol & " db"
            Lb13_disp_check()
        End If
    End Sub

    Private Sub Checkbox1_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox1.CheckedChanged
        selected = "DynAudNorm"
        If CheckBox1.Checked = True Then
            If Form4.af3.Contains("dynaudnorm") = False Then
                ' Stores this form's position as "left?top" in Module1 before the dialog opens.
                Module1.form_pos = Me.Left & "?" & Me.Top
                Form28.ShowDialog(Me)
                Do Until Form28.Visible = False : Loop
                ' Assigns rather than appends, so any other filter in af3 is dropped.
                Form4.af3 = "dynaudnorm"
                ' Reads six ';'-separated fields from dyn_aud_norm and appends an option only when
                ' it differs from the value treated as default: f 500, c 0, n 1, g 31, p at least
                ' 0.95, b 0. The first option follows "=" and later ones ":". For example,
                ' "500;1;1;15;0.9;0" gives "dynaudnorm=c=1:g=15:p=0.9,".
                If Val(Form4.dyn_aud_norm.Split(";"c)(0)) <> 500 Then 'frame
                    Form4.af3 &= "=f=" & Form4.dyn_aud_norm.Split(";"c)(0)
                End If
                If Val(Form4.dyn_aud_norm.Split(";"c)(1)) = 1 Then 'copy channels
                    If Form4.af3.Contains("=") Then
                        Form4.af3 &= ":c=" & Form4.dyn_aud_norm.Split(";"c)(1)
                    Else
                        Form4.af3 &= "=c=" & Form4.dyn_aud_norm.Split(";"c)(1)
                    End If
                End If
                If Val(Form4.dyn_aud_norm.Split(";"c)(2)) = 0 Then 'no smooth
                    If Form4.af3.Contains("=") Then
                        Form4.af3 &= ":n=" & Form4.dyn_aud_norm.Split(";"c)(2)
                    Else
                        Form4.af3 &= "=n=" & Form4.dyn_aud_norm.Split(";"c)(2)
                    End If
                End If
                If Val(Form4.dyn_aud_norm.Split(";"c)(3)) <> 31 Then 'gaus filltr
                    If Form4.af3.Contains("=") Then
                        Form4.af3 &= ":g=" & Form4.dyn_aud_norm.Split(";"c)(3)
                    Else
                        Form4.af3 &= "=g=" & Form4.dyn_aud_norm.Split(";"c)(3)
                    End If
                End If
                If Val(Form4.dyn_aud_norm.Split(";"c)(4)) < 0.95 Then 'peak value
                    If Form4.af3.Contains("=") Then
                        Form4.af3 &= ":p=" & Form4.dyn_aud_norm.Split(";"c)(4)
                    Else
                        Form4.af3 &= "=p=" & Form4.dyn_aud_norm.Split(";"c)(4)
                    End If
                End If
                If Val(Form4.dyn_aud_norm.Split(";"c)(5)) = 1 Then 'alternative boundary mode
                    If Form4.af3.Contains("=") Then
                        Form4.af3 &= ":b=" & Form4.dyn_aud_norm.Split(";"c)(5)
                    Else
                        Form4.af3 &= "=b=" & Form4.dyn_aud_norm.Split(";"c)(5)
                    End If
                End If
                ' The trailing comma ends each filter entry; the removal branches drop this last
                ' character before splitting.
                Form4.af3 &= ","
                Form4.summary_lines(1) = selected
                Lb13_disp_check()
            End If
        Else
            ' Unchecking empties the whole of af3, not just the dynaudnorm entry.
            Form4.af3 = ""
            Form4.summary_lines(1) = ""
            Lb13_disp_check()
        End If
        CB_check()
    End Sub
    Private Sub Checkbox2_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox2.CheckedChanged
        selected = "LoudNorm"
        If CheckBox2.Checked = True Then
            If Form4.af3.Contains("loudnorm") = False Then
                Module1.form_pos = Me.Left & "?" & Me.Top
                LN_set.ShowDialog(Me)
                Do Until LN_set.Visible = False : Loop
                ' Loud_norm is '?'-separated as mode, I, LRA, TP. Mode "1" yields a
                ' comma-terminated entry. Mode "2" appends print_format=json plus "-f null - "
                ' output arguments. Any other mode leaves af3 unchanged but still sets the summary
                ' slot.
                Select Case Form4.Loud_norm.Split("?"c)(0)
                    Case "1"
                        Form4.af3 = "loudnorm=I=" & Form4.Loud_norm.Split("?"c)(1) & ":LRA=" & Form4.Loud_norm.Split("?"c)(2) & ":TP=" & Form4.Loud_norm.Split("?"c)(3) & ","
                    Case "2"
                        Form4.af3 = "loudnorm=I=" & Form4.Loud_norm.Split("?"c)(1) & ":LRA=" & Form4.Loud_norm.Split("?"c)(2) & ":TP=" & Form4.Loud_norm.Split("?"c)(3) & ":print_format=json -f null - "
                End Select
                Form4.summary_lines(2) = selected
                Lb13_disp_check()
            End If
        Else
            If Form4.af3.Contains("loudnorm") = True Then
                ' Drops the last character, splits on commas and keeps whichever of the first two
                ' entries lacks the name. For example, "compand=X,loudnorm=Y," becomes
                ' "compand=X,". Only the first two entries are kept.
                Dim str As String = Form4.af3.Substring(0, Form4.af3.Length - 1)
                If str.Contains(",") Then
                    Dim af_array As String() = str.Split(","c)
                    If af_array(0).Contains("loudnorm") Then
                        Form4.af3 = af_array(1) & ","
                    Else
                        Form4.af3 = af_array(0) & ","
                    End If
                Else
                    Form4.af3 = ""
                End If
                ' Clearing it stops Start_controls from filling Label2 on the next load.
                Form4.Loud_norm = ""
                Form4.summary_lines(2) = ""
                Lb13_disp_check()
            End If
        End If
        CB_check()
    End Sub

    Private Sub CheckBox3_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox3.CheckedChanged
        selected = "SpeechNorm"
        If CheckBox3.Checked = True Then
            If Form4.af3.Contains("speechnorm") = False Then
                Module1.form_pos = Me.Left & "?" & Me.Top
                ' This handler writes nothing to af3 itself; after the dialog closes it only sets
                ' summary slot 3.
                Sn_set.ShowDialog(Me)
                Do Until Sn_set.Visible = False : Loop
                Form4.summary_lines(3) = selected
                Lb13_disp_check()
            End If
        Else
            If Form4.af3.Contains("speechnorm") = True Then
                Dim str As String = Form4.af3.Substring(0, Form4.af3.Length - 1)
                If str.Contains(",") Then
                    Dim af_array As String() = str.Split(","c)
                    If af_array(0).Contains("speechnorm") Then
                        Form4.af3 = af_array(1) & ","
                    Else
                        Form4.af3 = af_array(0) & ","
                    End If
                Else
                    Form4.af3 = ""
                End If
                Form4.summary_lines(3) = ""
                Lb13_disp_check()
            End If
        End If
        CB_check()
    End Sub
    Private Sub CheckBox4_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox4.CheckedChanged
        selected = "Compand"
        If CheckBox4.Checked = True Then
            If Form4.af3.Contains("compand") = False Then
                Module1.form_pos = Me.Left & "?" & Me.Top
                ' As with SpeechNorm, only summary slot 4 is set here once the dialog closes.
                Comp_set.ShowDialog(Me)
                Do Until Comp_set.Visible = False : Loop
                Form4.summary_lines(4) = selected
                Lb13_disp_check()
            End If
        Else
            If Form4.af3.Contains("compand") = True Then
                Dim str As String = Form4.af3.Substring(0, Form4.af3.Length - 1)
                If str.Contains(",") Then
                    Dim af_array As String() = str.Split(","c)
                    If af_array(0).Contains("compand") Then
                        Form4.af3 = af_array(1) & ","
                    Else
                        Form4.af3 = af_array(0) & ","
                    End If
                Else
                    Form4.af3 = ""
                End If
                Form4.summary_lines(4) = ""
                Lb13_disp_check()
            End If
        End If
        CB_check()
    End Sub

    ''' <summary>
    ''' Any ticked box unticks and disables the other three. Because the boxes are tested in order 1
    ''' to 4, the lowest-numbered ticked box wins. Unticking a box fires its handler, which removes
    ''' that filter only if af3 contains it. Label2 is shown only while LoudNorm is ticked.
    ''' </summary>
    Private Sub CB_check()
        Label2.Hide()
        If CheckBox1.Checked = True Then
            CheckBox2.Checked = False
            CheckBox2.Enabled = False
            CheckBox3.Checked = False
            CheckBox3.Enabled = False
            CheckBox4.Checked = False
            CheckBox4.Enabled = False
        End If
        If CheckBox2.Checked = True Then
            CheckBox1.Checked = False
            CheckBox1.Enabled = False
            CheckBox3.Checked = False
            CheckBox3.Enabled = False
            CheckBox4.Checked = False
            CheckBox4.Enabled = False
            Label2.Show()
        End If
        If CheckBox3.Checked = True Then
            CheckBox1.Checked = False
            CheckBox1.Enabled = False
            CheckBox2.Checked = False
            CheckBox2.Enabled = False
            CheckBox4.Checked = False
            CheckBox4.Enabled = False
        End If
        If CheckBox4.Checked = True Then
            CheckBox1.Checked = False
            CheckBox1.Enabled = False
            CheckBox2.Checked = False
            CheckBox2.Enabled = False
            CheckBox3.Checked = False
            CheckBox3.Enabled = False
        End If
        ' All four boxes are re-enabled only once none is ticked.
        If CheckBox1.Checked = False And CheckBox2.Checked = False And CheckBox3.Checked = False And CheckBox4.Checked = False Then
            CheckBox1.Enabled = True
            CheckBox2.Enabled = True
            CheckBox3.Enabled = True
            CheckBox4.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' Rebuilds Label13 from the non-empty slots in order 0 to 4, one per line. For example, volume
    ''' "3" and slot 2 "LoudNorm" give "Volume 3 db" and "LoudNorm". Every slot must hold a string,
    ''' since Length is read.
    ''' </summary>
    Private Sub Lb13_disp_check()
        Form4.Label13.Text = ""
        For i As Integer = 0 To 4
            If Form4.summary_lines(i).Length > 0 Then Form4.Label13.Text &= Form4.summary_lines(i) & vbNewLine
        Next
    End Sub
    ''' <summary>
    ''' Empties all five summary slots, which Lb13_disp_check then skips.
    ''' </summary>
    Private Sub Reset_array()
        For i As Integer = 0 To 4
            Form4.summary_lines(i) = ""
        Next
    End Sub
End Class
End Namespace
