Namespace clever_FFmpeg_GUI
Public Class CLN_set
    ' cleverNorm: Form4 measures the peak in a first pass and applies the gain found.
    Private Sub CLN_set_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        BackColor = bg_color_code
        ControlBox = False
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        A_flt.Button3.PerformClick()
        Dispose()
    End Sub
End Class
End Namespace
