' Sets Form40.video_stream_export to 1 when RadioButton1 is checked and to 2 otherwise. The choice
' group is hidden when Form40.svs is 0.
Namespace clever_FFmpeg_GUI
Public Class Vs_ext
    Private Sub Vs_ext_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.BackColor = bg_color_code
        Me.ControlBox = False
        Call Start_controls()
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Call End_controls()
        Me.Dispose()
    End Sub
    Private Sub Start_controls()
        If Form40.svs = 0 Then
            Me.GroupBox1.Hide()
        End If
    End Sub
    Private Sub End_controls()

        ' When the group is hidden, whatever RadioButton1 holds decides the value.
        If RadioButton1.Checked = True Then
            Form40.video_stream_export = 1
        Else
            Form40.video_stream_export = 2
        End If
    End Sub
End Class
End Namespace
