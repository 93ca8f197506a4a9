' Dialog that starts with RadioButton1 selected and, when Button3 closes it, sets
' Form6.HDR_encoder to 1 if RadioButton2 is checked.
Namespace clever_FFmpeg_GUI
Public Class HDR_set2
    Private Sub HDR_set2_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.BackColor = bg_color_code
        Me.ControlBox = False
        Call Start_controls()
    End Sub
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Call End_control()
        Me.Dispose()
    End Sub

    'Function
    Private Sub Start_controls()
        RadioButton1.Checked = True
    End Sub
    Private Sub End_control()
        ' Leaving RadioButton1 checked keeps whatever value Form6.HDR_encoder already had.
        If RadioButton2.Checked = True Then
            Form6.HDR_encoder = 1
        End If
    End Sub
End Class
End Namespace
