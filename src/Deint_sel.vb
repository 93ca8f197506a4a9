' Lets the user pick a deinterlacing filter and its three numeric parameters, then writes the
' resulting filter text into Form6.deint_options. Loading the form sets the starting choice from
' Form6.CheckBox1. Changing the selection sets the first parameter's range and tooltips. Button3
' builds the string and disposes the form.
Namespace clever_FFmpeg_GUI
Public Class Deint_sel
    Private Sub Deint_sel_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        BackColor = bg_color_code
        ' Without a control box, Button3 is the only way shown here to close the dialog, so
        ' deint_options is always written on exit.
        ControlBox = False
        DUD1_add()
    End Sub
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        ' The string stays empty for "None" or any unmatched item, so Form6 receives an empty
        ' filter.
        Dim DEINT_CMD As String = ""
        Select Case DomainUpDown1.SelectedItem
            Case "yadif"
                ' Joins the three values in order. For example, yadif with 1, 0 and 0 gives
                ' "yadif=1:0:0".
                DEINT_CMD = "yadif=" + NumericUpDown1.Value.ToString + ":" + NumericUpDown2.Value.ToString + ":" + NumericUpDown3.Value.ToString
            Case "bwdif"
                DEINT_CMD = "bwdif=" + NumericUpDown1.Value.ToString + ":" + NumericUpDown2.Value.ToString + ":" + NumericUpDown3.Value.ToString
        End Select
        Form6.deint_options = DEINT_CMD
        Dispose()
    End Sub
    Private Sub DomainUpDown1_SelectedItemChanged(sender As Object, e As EventArgs) Handles DomainUpDown1.SelectedItemChanged
        ' Only the first parameter's range changes per filter: 0–3 for yadif and 0–1 for bwdif.
        ' Each change resets its value to 0.
        Select Case DomainUpDown1.SelectedItem
            Case "yadif"
                NumericUpDown1.Minimum = 0
                NumericUpDown1.Maximum = 3
                NumericUpDown1.Value = 0
                ToolTip1.SetToolTip(DomainUpDown1, "yet another deinterlacing filter")
                ToolTip1.SetToolTip(NumericUpDown1, "0 = send_frame (Output one frame for each frame) " + Chr(13) + Chr(10) +
                                    "1 = send_field (Output one frame for each field, doubles the framerate)" + Chr(13) + Chr(10) +
                                    "2 = send_frame_nospatial (Like send_frame, but it skips the spatial interlacing check)" + Chr(13) + Chr(10) +
                                    "3 = send_field_nospatial (Like send_field, but it skips the spatial interlacing check)" + Chr(13) + Chr(10) +
                                    "The default value is 0 ")
            Case "bwdif"
                NumericUpDown1.Minimum = 0
                NumericUpDown1.Maximum = 1
                NumericUpDown1.Value = 0
                ToolTip1.SetToolTip(DomainUpDown1, "Bob Weaver Deinterlacing Filter")
                ToolTip1.SetToolTip(NumericUpDown1, "0 = send_frame (Output one frame for each frame) " + Chr(13) + Chr(10) +
                                    "1 = send_field (Output one frame for each field, doubles the framerate)" + Chr(13) + Chr(10) +
                                    "The default value is 1 ")
            Case "None"
                ' pass
        End Select
        ' Moving focus to Button3 lets the user confirm at once, and this handler repeats that
        ' after any value change.
        Button3.Select()
    End Sub
    Private Sub NumericUpDown1_2_3_ValueChanged(sender As Object, e As EventArgs) Handles NumericUpDown1.ValueChanged, NumericUpDown2.ValueChanged, NumericUpDown3.ValueChanged
        Button3.Select()
    End Sub
    Private Sub DUD1_add()
        ' When CheckBox1 is checked, "None" is added and selected, and the parameter panel is
        ' hidden. Otherwise, selecting bwdif triggers SelectedItemChanged, which sets its range
        ' and tooltips.
        If Form6.CheckBox1.Checked Then
            DomainUpDown1.Items.Add("None")
            Panel1.Hide()
            DomainUpDown1.SelectedItem = "None"
        Else
            DomainUpDown1.SelectedItem = "bwdif"
        End If
    End Sub
End Class
End Namespace
