' Opens the chapters source file in an external editor process and waits for it to exit; the close
' button disposes the form.
Namespace clever_FFmpeg_GUI
Public Class Cptrs_edit
    Dim zeile As String
    Private Sub Cptrs_edit_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.BackColor = bg_color_code
        Me.ControlBox = False
        Call Start_controls()
    End Sub
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim Ntp_stp As Integer = 0
        ' Notepad_check reports through Ntp_stp, and the editor is launched only when it leaves
        ' the value at 0.
        Call Notepad_check(Ntp_stp, msbx_cf)
        If Ntp_stp = 0 Then
            ' Quotes keep a path containing spaces as one argument.
            zeile = Chr(34) + Chapters_Source + Chr(34)

            Ntp_proc.StartInfo.Arguments = zeile
            Ntp_proc.Start()
            ' Polls HasExited with no delay, so this handler does not return until the editor
            ' closes.
            Do
            Loop While Not Ntp_proc.HasExited
            Ntp_proc.Close()
        End If
    End Sub
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Call End_controls()
        Me.Dispose()
    End Sub
    Private Sub Start_controls()

    End Sub
    Private Sub End_controls()

    End Sub
End Class
End Namespace
