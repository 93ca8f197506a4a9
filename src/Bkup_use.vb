Namespace clever_FFmpeg_GUI
Public Class Bkup_use
    Private Sub Bkup_use_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.BackColor = bg_color_code
        Me.ControlBox = False
        Start_controls()
    End Sub
    Private Sub Start_controls()
        ' Restoring is the default, as the dialog is opened by the "Use it" button.
        RadioButton1.Checked = True
    End Sub
    Private Sub End_controls()
        ' 0 discards the backup; any other value restores it (CL_Settings.Restore).
        If RadioButton2.Checked = True Then
            CL_Settings.bckup_use = 0
        Else
            CL_Settings.bckup_use = 1
        End If
    End Sub
    Private Sub RadioButton1_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton1.CheckedChanged
        Label3.Text = "The app is closed and" & vbLf & "replaced by the backup."
    End Sub
    Private Sub RadioButton2_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton2.CheckedChanged
        Label3.Text = "The backup file is deleted."
    End Sub
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        End_controls()
        Me.Dispose()
    End Sub
End Class
End Namespace
