Namespace clever_FFmpeg_GUI
Public Class Time_lapse
    Private f6_nt As Integer
    ''' <summary>
    ''' starter stays 0 until Load has finished, so any ValueChanged raised before then is ignored
    ''' and does not overwrite Form6's time.
    ''' </summary>
    Private starter As Integer = 0
    Private Sub Time_lapse_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.BackColor = bg_color_code
        Me.ControlBox = False
        Start_controls()
        F6_nt_show()
        starter = 1
    End Sub
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        End_controls()
        Me.Dispose()
    End Sub
    Private Sub Start_controls()
        ' f6_nt keeps the time as it was when the form opened, so each recompute divides that
        ' value and not an already divided one: with 600 and speed 4 the result is 150, and going
        ' back to speed 2 gives 300, not 75.
        f6_nt = Form6.New_time
    End Sub
    Private Sub End_controls()
        Form6.tl_speed = NumericUpDown1.Value
        ' The value is rounded to a whole number before it is stored as text.
        Form6.New_time = Math.Round(f6_nt / NumericUpDown1.Value, 0).ToString()
    End Sub
    Private Sub NumericUpDown1_ValueChanged(sender As Object, e As EventArgs) Handles NumericUpDown1.ValueChanged
        If starter = 1 Then
            F6_nt_show()
        End If
    End Sub
    Private Sub F6_nt_show()
        Form6.New_time = Math.Round(f6_nt / NumericUpDown1.Value, 0).ToString()
        Form6.Nt_show()
    End Sub
End Class
End Namespace
