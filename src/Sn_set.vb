' A dialog that offers five speechnorm presets and, on Button3, appends the chosen one to
' Form4.af3, clicks A_flt.Button3 and disposes itself.
Namespace clever_FFmpeg_GUI
Public Class Sn_set
    ''' <summary>
    ''' Holds the fragment of the checked preset; each ends in a comma so later filters can follow
    ''' it in the chain.
    ''' </summary>
    Dim selection As String

    Private Sub Sn_set_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        BackColor = bg_color_code

        ControlBox = False : Start_controls()
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click

        End_controls()

        ' End_controls runs first so this click already sees the updated Form4.af3.
        A_flt.Button3.PerformClick()

        Dispose()
    End Sub

    Private Sub Start_controls()

        ' If RadioButton1 was unchecked, this fires its handler and gives selection the first
        ' preset.
        RadioButton1.Checked = True

    End Sub

    Private Sub End_controls()

        Form4.af3 += selection

    End Sub

    Private Sub RadioButton1_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton1.CheckedChanged
        ' Across RadioButton1 to RadioButton5, e rises from 3 to 50 and r from 0.00001 to 0.0001.
        selection = "speechnorm=e=3:r=0.00001:l=1,"
    End Sub

    Private Sub RadioButton2_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton2.CheckedChanged
        selection = "speechnorm=e=6.25:r=0.00001:l=1,"
    End Sub

    Private Sub RadioButton3_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton3.CheckedChanged
        selection = "speechnorm=e=12.5:r=0.0001:l=1,"
    End Sub

    Private Sub RadioButton4_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton4.CheckedChanged
        selection = "speechnorm=e=25:r=0.0001:l=1,"
    End Sub

    Private Sub RadioButton5_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton5.CheckedChanged
        selection = "speechnorm=e=50:r=0.0001:l=1,"
    End Sub
End Class
End Namespace
