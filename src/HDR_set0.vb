' An HDR handling dialog reads Form6.HDR10 to decide which of eight radio buttons are enabled and
' preselected. On close it writes back the number taken from the checked button's name, and shows
' that button's text on Form6.Label64.
Namespace clever_FFmpeg_GUI
Public Class HDR_set0
    Private Sub HDR_set0_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.BackColor = bg_color_code
        Start_controls()
    End Sub
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Form6 must be updated before Dispose tears down the controls being read.
        End_controls()
        Dispose()
    End Sub

    Private Sub Start_controls()
        ControlBox = False
        RadioButton1.Enabled = False
        RadioButton2.Enabled = False
        RadioButton3.Enabled = False
        RadioButton4.Enabled = False
        RadioButton5.Enabled = False
        RadioButton6.Enabled = False
        RadioButton7.Enabled = False
        RadioButton8.Enabled = False
        ' Any HDR10 value other than 0, 1, 9 or 2 leaves all eight buttons disabled and none
        ' preselected.
        Select Case Form6.HDR10
            Case 0
                RadioButton7.Enabled = True
                RadioButton7.Checked = True
                RadioButton8.Enabled = True
            Case 1, 9
                ' Dynamic-metadata sources preselect RadioButton3 rather than RadioButton1 and
                ' show a warning first.
                If HDR_type.Contains("HDR10+") Or HDR_type.Contains("Dolby Vision") Then
                    RadioButton1.Enabled = True
                    RadioButton3.Checked = True
                    RadioButton3.Enabled = True
                    RadioButton5.Enabled = True
                    msbx_info = "Your source is " + Form6.Label70.Text + vbLf +
                        "If you encode to HDR10, only the static HDR data are mantained." + vbLf +
                        " The dynamically changing metadata are lost.~Please note~1"
                    Show_msbx(msbx_cf)
                Else
                    RadioButton1.Enabled = True
                    RadioButton1.Checked = True
                    RadioButton3.Enabled = True
                    RadioButton5.Enabled = True
                End If
            Case 2
                RadioButton2.Enabled = True
                RadioButton2.Checked = True
                RadioButton4.Enabled = True
                RadioButton6.Enabled = True
        End Select
    End Sub
    Private Sub End_controls()
        Dim ctrl_sel As Integer = 0
        ' Only radio buttons sitting directly in Me.Controls are searched, and the first checked
        ' one wins.
        Dim sel_ctr As RadioButton = Me.Controls.OfType(Of RadioButton).FirstOrDefault(Function(radioButton) radioButton.Checked)
        If sel_ctr IsNot Nothing Then
            ' "RadioButton" is 11 characters, so "RadioButton7" yields "7", giving 7. With nothing
            ' checked, HDR10 is set to 0.
            ctrl_sel = CInt(Int(sel_ctr.Name.Substring(11)))
            Form6.Label64.Text = sel_ctr.Text
            Form6.Label64.Show()
        End If
        Form6.HDR10 = ctrl_sel
    End Sub
End Class
End Namespace
