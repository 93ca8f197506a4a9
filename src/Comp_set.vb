Namespace clever_FFmpeg_GUI
Public Class Comp_set
    ''' <summary>
    ''' Filter text of the checked radio button, each ending in a comma. It is set only by the
    ''' CheckedChanged handlers below.
    ''' </summary>
    Dim selection As String

    Private Sub Comp_set_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        BackColor = bg_color_code
        ControlBox = False : Start_controls()
    End Sub

    ''' <summary>
    ''' The chosen filter is appended to Form4.af3 before A_flt.Button3 is clicked, so that click
    ''' runs with the new chain in place.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        End_controls()
        A_flt.Button3.PerformClick()
        Dispose()
    End Sub

    Private Sub Start_controls()
        RadioButton1.Checked = True
    End Sub

    Private Sub End_controls()
        ' The trailing comma lets further filters follow.
        Form4.af3 += selection
    End Sub

    Private Sub RadioButton1_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton1.CheckedChanged
        selection = "compand=attacks=0.3:decays=1:points=-90/-60|-60/-40|-40/-30|-20/-20:soft-knee=6:gain=0:volume=-90:delay=0.2,"
    End Sub

    Private Sub RadioButton2_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton2.CheckedChanged
        ' Points pair input/output levels in dB: up to -6 dB passes unchanged, and anything from
        ' -6 to 20 dB comes out at -6 dB.
        selection = "compand=attacks=0:decays=0.1:points=-80/-80|-6/-6|20/-6:gain=0,"
    End Sub

    Private Sub RadioButton3_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton3.CheckedChanged
        ' Input at or below -50.1 dB is pushed to -900 dB, while input from -50 dB up passes
        ' unchanged.
        selection = "compand=attacks=0.1:decays=0.2:points=-900/-900|-50.1/-900|-50/-50:soft-knee=0.01:gain=0:volume=-90:delay=0.1,"
    End Sub
End Class
End Namespace
