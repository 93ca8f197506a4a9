Namespace clever_FFmpeg_GUI
''' <summary>
''' Notice shown by Form8 while ffplay plays the cut preview. Form8 shows it, refreshes it and
''' disposes it when ffplay has exited; the UI thread is blocked meanwhile.
''' </summary>
Public Class Form13
    Private Sub Form13_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.BackColor = bg_color_code
        ' Form8 saves its position right before, so the notice lies over it.
        Me.Location = New Point(My.Settings.spos_x, My.Settings.spos_y)
    End Sub
End Class
End Namespace
