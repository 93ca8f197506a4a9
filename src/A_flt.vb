' A dialog that edits the audio filter settings kept on Form4: a volume in dB and at most one of
' five normalization filters. On load it copies Form4's stored values back onto its controls. Each
' change handler then writes Form4.volume, Form4.af3 and Form4.summary_lines, and redraws
' Form4.Label13 through Lb13_disp_check. Each filter handler ends with CB_check, which unchecks
' the other boxes; their handlers then clear their own entries. Button3 is the only way out: it
' runs End_controls and then disposes the form.
Namespace clever_FFmpeg_GUI
Public Class A_flt
    ''' <summary>
    ''' Each filter handler sets this first; it is the label that handler writes into its own
    ''' summary_lines slot.
    ''' </summary>
    Dim selected As String
    Private Sub A_flt_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.BackColor = bg_color_code
        ' With no title-bar close box, Button3 is the only exit, so End_controls always runs
        ' before the form goes away.
        Me.ControlBox = False
        Start_controls()
    End Sub

    ' Mono disables every other form while a dialog is modal; the filter dialogs click Button3.
    Private Sub A_flt_EnabledChanged(sender As Object, e As EventArgs) Handles Me.EnabledChanged
        ' Setting Enabled back to True raises this event again, but the condition is then false,
        ' so it does not loop.
        If Not Enabled Then Enabled = True
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        ' End_controls reads Form4 state, so it must run while this form still exists, before
        ' Dispose.
        End_controls()
        Me.Dispose()
    End Sub

    Private Sub Start_controls()
        ' Label2 starts hidden; CB_check shows it only while CheckBox2 is checked.
        Label2.Hide()
        ' Setting Text raises TextChanged, which rewrites Form4.volume and summary_lines(0) from the
        ' normalized value.
        TextBox1.Text = Form4.volume
        Pre_check()
        ' summary_lines holds volume at 0 and filters 1 to 5 in checkbox order. Restoring a check raises
        ' its CheckedChanged handler, and the settings dialog is skipped because af3 or summary_lines(5)
        ' already holds the filter.
        If Form4.summary_lines(1) = "DynAudNorm" Then CheckBox1.Checked = True
        If Form4.summary_lines(2) = "LoudNorm" Then
            CheckBox2.Checked = True
            If Form4.Loud_norm <> "" Then
                ' The first "?" field of Loud_norm is the mode that Checkbox2_CheckedChanged
                ' switches on, shown here as the label text.
                Label2.Text = Form4.Loud_norm.Split("?")(0)
            End If
        End If
        If Form4.summary_lines(3) = "SpeechNorm" Then CheckBox3.Checked = True
        If Form4.summary_lines(4) = "Compand" Then CheckBox4.Checked = True
        If Form4.summary_lines(5) = "cleverNorm" Then CheckBox5.Checked = True
        ' This redraws the summary even when no box was restored, so the volume line alone still
        ' appears.
        Lb13_disp_check()
    End Sub
    Private Sub Pre_check()
    End Sub
    Private Sub End_controls()
        ' With more than two audio channels and Label17 still empty, Label17 gets "Simple" as its
        ' default text.
        If audio_channels > 2 Then
            If Form4.Label17.Text = "" Then Form4.Label17.Text = "Simple"
        End If
    End Sub

    Private Sub TextBox1_TextChanged(sender As Object, e As EventArgs) Handles TextBox1.TextChanged
        Dim result As String
        ' Val stops at the first character it cannot read, so "abc" gives 0. Example: "-3,456"
        ' becomes "-3.456", rounds to -3.46, and any comma that ToString produces in a
        ' comma-decimal culture is turned back into a dot, giving "-3.46".
        result = Math.Round(Val(TextBox1.Text.Replace(",", ".")), 2).ToString.Replace(",", ".")
        ' A zero or unreadable entry clears the volume, so no volume line is listed.
        If Val(result) = 0 Then
            Form4.volume = ""
            Form4.summary_lines(0) = ""
            Lb13_disp_check()
            Exit Sub
        End If
        Form4.volume = result
        Form4.summary_lines(0) = "Volume " & result & " db"
        Lb13_disp_check()
    End Sub

    Private Sub Checkbox1_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox1.CheckedChanged
        selected = "DynAudNorm"
        If CheckBox1.Checked = True Then
            ' dyn_aud_norm is read as at least ten ";"-separated fields, indexes 0 to 9. An option
            ' is added to af3 only when its field differs from the value it is compared with.
            If Not Form4.af3.Contains("dynaudnorm") Then
                DAN_set.ShowDialog(msbx_cf)
                ' ShowDialog returns only once the dialog is hidden or closed, so this loop
                ' normally ends at once.
                While DAN_set.Visible
                    'Wait
                End While
                Form4.af3 = "dynaudnorm"
                ' Example: fields "200;31;0.95;10;0;1;0;0;;0" add only f, giving
                ' "dynaudnorm=f=200,". With f at 500 the result is just "dynaudnorm,".
                If Val(Form4.dyn_aud_norm.Split(";")(0)) <> 500 Then Form4.af3 &= "=f=" & Form4.dyn_aud_norm.Split(";")(0)
                If Val(Form4.dyn_aud_norm.Split(";")(1)) <> 31 Then
                    ' Contains("=") tells whether an option has already been added, so the first
                    ' option uses "=" and every later one uses ":".
                    If Form4.af3.Contains("=") Then
                        Form4.af3 &= ":g=" & Form4.dyn_aud_norm.Split(";")(1)
                    Else
                        Form4.af3 &= "=g=" & Form4.dyn_aud_norm.Split(";")(1)
                    End If
                End If
                ' p is added only when below 0.95, so 0.95 or higher leaves it out.
                If Val(Form4.dyn_aud_norm.Split(";")(2)) < 0.95 Then
                    If Form4.af3.Contains("=") Then
                        Form4.af3 &= ":p=" & Form4.dyn_aud_norm.Split(";")(2)
                    Else
                        Form4.af3 &= "=p=" & Form4.dyn_aud_norm.Split(";")(2)
                    End If
                End If
                If Val(Form4.dyn_aud_norm.Split(";")(3)) <> 10 Then
                    If Form4.af3.Contains("=") Then
                        Form4.af3 &= ":m=" & Form4.dyn_aud_norm.Split(";")(3)
                    Else
                        Form4.af3 &= "=m=" & Form4.dyn_aud_norm.Split(";")(3)
                    End If
                End If
                If Val(Form4.dyn_aud_norm.Split(";")(4)) > 0 Then
                    If Form4.af3.Contains("=") Then
                        Form4.af3 &= ":r=" & Form4.dyn_aud_norm.Split(";")(4)
                    Else
                        Form4.af3 &= "=r=" & Form4.dyn_aud_norm.Split(";")(4)
                    End If
                End If
                ' Unlike the other fields, n is added when its value is 0.
                If Val(Form4.dyn_aud_norm.Split(";")(5)) = 0 Then
                    If Form4.af3.Contains("=") Then
                        Form4.af3 &= ":n=" & Form4.dyn_aud_norm.Split(";")(5)
                    Else
                        Form4.af3 &= "=n=" & Form4.dyn_aud_norm.Split(";")(5)
                    End If
                End If
                If Val(Form4.dyn_aud_norm.Split(";")(6)) = 1 Then
                    If Form4.af3.Contains("=") Then
                        Form4.af3 &= ":c=" & Form4.dyn_aud_norm.Split(";")(6)
                    Else
                        Form4.af3 &= "=c=" & Form4.dyn_aud_norm.Split(";")(6)
                    End If
                End If
                If Val(Form4.dyn_aud_norm.Split(";")(7)) = 1 Then
                    If Form4.af3.Contains("=") Then
                        Form4.af3 &= ":b=" & Form4.dyn_aud_norm.Split(";")(7)
                    Else
                        Form4.af3 &= "=b=" & Form4.dyn_aud_norm.Split(";")(7)
                    End If
                End If
                ' s comes from index 9 and is checked before h from index 8, so s is placed before
                ' h in the string.
                If Val(Form4.dyn_aud_norm.Split(";")(9)) > 0 Then
                    If Form4.af3.Contains("=") Then
                        Form4.af3 &= ":s=" & Form4.dyn_aud_norm.Split(";")(9)
                    Else
                        Form4.af3 &= "=s=" & Form4.dyn_aud_norm.Split(";")(9)
                    End If
                End If
                ' h is compared as text and added whenever its field is non-empty.
                If Form4.dyn_aud_norm.Split(";")(8) <> "" Then
                    If Form4.af3.Contains("=") Then
                        Form4.af3 &= ":h=" & Form4.dyn_aud_norm.Split(";")(8)
                    Else
                        Form4.af3 &= "=h=" & Form4.dyn_aud_norm.Split(";")(8)
                    End If
                End If
                ' The trailing comma ends the filter; the removal branches strip this last
                ' character before splitting on ",".
                Form4.af3 &= ","
                Form4.summary_lines(1) = selected
                Lb13_disp_check()
            End If
        Else
            ' Unchecking clears all of af3, not just the dynaudnorm part.
            Form4.dyn_aud_norm = ""
            Form4.af3 = ""
            Form4.summary_lines(1) = ""
            Lb13_disp_check()
        End If
        CB_check()
    End Sub

    Private Sub Checkbox2_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox2.CheckedChanged
        selected = "LoudNorm"
        If CheckBox2.Checked = True Then
            If Not Form4.af3.Contains("loudnorm") Then
                ' This form's position is stored as "left?top" in form_pos before the dialog
                ' opens.
                form_pos = Me.Left & "?" & Me.Top
                LN_set.ShowDialog(msbx_cf)
                While LN_set.Visible
                    'Wait
                End While
                ' Loud_norm fields split on "?" are mode, I, LRA and TP. Example: "2?-16?11?-1.5"
                ' gives "loudnorm=I=-16:LRA=11:TP=-1.5:print_format=json,". Any mode other than
                ' "1" or "2" leaves af3 unchanged, but summary_lines(2) is still set.
                Select Case Form4.Loud_norm.Split("?")(0)
                    Case "1"
                        Form4.af3 = "loudnorm=I=" & Form4.Loud_norm.Split("?")(1) & ":LRA=" & Form4.Loud_norm.Split("?")(2) & ":TP=" & Form4.Loud_norm.Split("?")(3) & ","
                    Case "2"
                        Form4.af3 = "loudnorm=I=" & Form4.Loud_norm.Split("?")(1) & ":LRA=" & Form4.Loud_norm.Split("?")(2) & ":TP=" & Form4.Loud_norm.Split("?")(3) & ":print_format=json,"
                End Select
                Form4.summary_lines(2) = selected
                Lb13_disp_check()
            End If
        Else
            If Form4.af3.Contains("loudnorm") Then
                ' Removal drops the trailing comma; if a comma remains, af3 holds two filters and
                ' the one without loudnorm is kept. Example:
                ' "dynaudnorm,loudnorm=I=-16:LRA=11:TP=-1.5," becomes "dynaudnorm,".
                Dim result As String = Form4.af3.Substring(0, Form4.af3.Length - 1)
                If result.Contains(",") Then
                    Dim temp As String() = result.Split(",")
                    If temp(0).Contains("loudnorm") Then
                        Form4.af3 = temp(1) & ","
                    Else
                        Form4.af3 = temp(0) & ","
                    End If
                Else
                    Form4.af3 = ""
                End If
                ' Loud_norm is cleared only when af3 actually contained loudnorm.
                Form4.Loud_norm = ""
            End If
            Form4.summary_lines(2) = ""
            Lb13_disp_check()
        End If
        CB_check()
    End Sub

    Private Sub CheckBox3_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox3.CheckedChanged
        selected = "SpeechNorm"
        If CheckBox3.Checked = True Then
            If Not Form4.af3.Contains("speechnorm") Then
                form_pos = Me.Left & "?" & Me.Top
                Sn_set.ShowDialog(msbx_cf)
                While Sn_set.Visible
                    'Wait
                End While
                ' af3 is not written here; summary_lines(3) only records the choice for the list.
                Form4.summary_lines(3) = selected
                Lb13_disp_check()
            End If
        Else
            ' This uses the same two-part removal as the loudnorm branch, keyed on "speechnorm".
            If Form4.af3.Contains("speechnorm") Then
                Dim result As String = Form4.af3.Substring(0, Form4.af3.Length - 1)
                If result.Contains(",") Then
                    Dim temp As String() = result.Split(",")
                    If temp(0).Contains("speechnorm") Then
                        Form4.af3 = temp(1) & ","
                    Else
                        Form4.af3 = temp(0) & ","
                    End If
                Else
                    Form4.af3 = ""
                End If
            End If
            Form4.summary_lines(3) = ""
            Lb13_disp_check()
        End If
        CB_check()
    End Sub

    Private Sub CheckBox4_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox4.CheckedChanged
        selected = "Compand"
        If CheckBox4.Checked = True Then
            If Not Form4.af3.Contains("compand") Then
                form_pos = Me.Left & "?" & Me.Top
                Comp_set.ShowDialog(msbx_cf)
                While Comp_set.Visible
                    'Wait
                End While
                Form4.summary_lines(4) = selected
                Lb13_disp_check()
            End If
        Else
            ' This uses the same two-part removal, keyed on "compand".
            If Form4.af3.Contains("compand") Then
                Dim result As String = Form4.af3.Substring(0, Form4.af3.Length - 1)
                If result.Contains(",") Then
                    Dim temp As String() = result.Split(",")
                    If temp(0).Contains("compand") Then
                        Form4.af3 = temp(1) & ","
                    Else
                        Form4.af3 = temp(0) & ","
                    End If
                Else
                    Form4.af3 = ""
                End If
            End If
            Form4.summary_lines(4) = ""
            Lb13_disp_check()
        End If
        CB_check()
    End Sub

    Private Sub CheckBox5_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox5.CheckedChanged
        selected = "cleverNorm"
        If CheckBox5.Checked = True Then
            ' The guard is summary_lines(5), not af3. The plain marker "cleverNorm" is put in af3 before
            ' the dialog opens.
            If Form4.summary_lines(5) = "" Then
                ' The marker replaces all of af3 and has no trailing comma.
                Form4.af3 = "cleverNorm"
                Form4.summary_lines(5) = selected
                CLN_set.ShowDialog(msbx_cf)
                While CLN_set.Visible
                    'Wait
                End While
            End If
            ' This check sits outside the summary_lines(5) guard, so it also runs when the box is
            ' restored on load. Gb13_off here is paired with Gb13_on when the box is unchecked.
            If Form4.DomainUpDown3.SelectedItem = "8 to 6" Then
                Downmix.Vol_add("")
                Form4.Gb13_off()
            End If
            Lb13_disp_check()
        Else
            If Form4.af3.Contains("cleverNorm") Then
                ' For the bare marker, "cleverNorm" loses its last character, contains no comma,
                ' and so af3 becomes empty.
                Dim result As String = Form4.af3.Substring(0, Form4.af3.Length - 1)
                If result.Contains(",") Then
                    Dim temp As String() = result.Split(",")
                    If temp(0).Contains("cleverNorm") Then
                        Form4.af3 = temp(1) & ","
                    Else
                        Form4.af3 = temp(0) & ","
                    End If
                Else
                    Form4.af3 = ""
                End If
            End If
            Form4.summary_lines(5) = ""
            ' This restores what the checked branch switched off for the "8 to 6" setting.
            If Form4.DomainUpDown3.SelectedItem = "8 to 6" Then Form4.Gb13_on()
            Lb13_disp_check()
        End If
        CB_check()
    End Sub
    ''' <summary>
    ''' Keeps the five filters mutually exclusive. Setting Checked to False raises the other
    ''' handlers, which clear their summary_lines entry and af3 part.
    ''' </summary>
    Private Sub CB_check()
        Label2.Hide()
        If CheckBox1.Checked = True Then
            ' Setting Checked to False on a box that is already unchecked raises no
            ' CheckedChanged, so only a box that was checked runs its clearing code.
            CheckBox2.Checked = False
            CheckBox2.Enabled = False
            CheckBox3.Checked = False
            CheckBox3.Enabled = False
            CheckBox4.Checked = False
            CheckBox4.Enabled = False
            CheckBox5.Checked = False
            CheckBox5.Enabled = False
        End If
        If CheckBox2.Checked = True Then
            CheckBox1.Checked = False
            CheckBox1.Enabled = False
            CheckBox3.Checked = False
            CheckBox3.Enabled = False
            CheckBox4.Checked = False
            CheckBox4.Enabled = False
            CheckBox5.Checked = False
            CheckBox5.Enabled = False
            Label2.Show()
        End If
        If CheckBox3.Checked = True Then
            CheckBox1.Checked = False
            CheckBox1.Enabled = False
            CheckBox2.Checked = False
            CheckBox2.Enabled = False
            CheckBox4.Checked = False
            CheckBox4.Enabled = False
            CheckBox5.Checked = False
            CheckBox5.Enabled = False
        End If
        If CheckBox4.Checked Then
            CheckBox1.Checked = False
            CheckBox1.Enabled = False
            CheckBox2.Checked = False
            CheckBox2.Enabled = False
            CheckBox3.Checked = False
            CheckBox3.Enabled = False
            CheckBox5.Checked = False
            CheckBox5.Enabled = False
        End If
        If CheckBox5.Checked = True Then
            CheckBox1.Checked = False
            CheckBox1.Enabled = False
            CheckBox2.Checked = False
            CheckBox2.Enabled = False
            CheckBox3.Checked = False
            CheckBox3.Enabled = False
            CheckBox4.Checked = False
            CheckBox4.Enabled = False
        End If
        ' With nothing checked, all boxes are enabled again. If the volume box is also empty,
        ' every summary slot is wiped.
        If Not CheckBox1.Checked And Not CheckBox2.Checked And Not CheckBox3.Checked And Not CheckBox4.Checked And Not CheckBox5.Checked Then
            CheckBox1.Enabled = True
            CheckBox2.Enabled = True
            CheckBox3.Enabled = True
            CheckBox4.Enabled = True
            CheckBox5.Enabled = True
            If TextBox1.Text = "" Then Reset_array()
        End If
    End Sub
    Public Sub Lb13_disp_check()
        ' The label is rebuilt from scratch each time. Example: a volume of 2.5 with LoudNorm
        ' gives "Volume 2.5 db", CR LF, "LoudNorm", CR LF.
        Form4.Label13.Text = ""
        For n = 0 To 5
            ' Length is read directly, so each of the six entries must be a string, empty when
            ' unused, and never Nothing.
            If Form4.summary_lines(n).Length > 0 Then Form4.Label13.Text &= Form4.summary_lines(n) & vbCr & vbLf
        Next
    End Sub
    ''' <summary>
    ''' This clears all six slots, including the volume line at 0, but does not redraw Label13
    ''' itself.
    ''' </summary>
    Public Sub Reset_array()
        For n = 0 To 5
            Form4.summary_lines(n) = ""
        Next
    End Sub
End Class
End Namespace
